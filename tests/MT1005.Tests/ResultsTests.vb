Imports MT1005

''' <summary>
''' Checks the results screen that F10 opens, the period arithmetic behind it, and the two queries
''' it reads. The F10 test loads customer 1 and rebuilds its sample sales as a list. It derives
''' every expected monthly, month-to-date and fiscal-year total from that list, then reads the
''' labels once a timer sees the screen finish loading. The theory feeds closing days and first
''' months to the date helper, and the last test runs the totals and balance forms directly through
''' their parameter slots.
''' </summary>
<Collection("MainForm")>
Public Class ResultsTests

    ''' <summary>
    ''' Customer 1 of the sample data: a receipt every 30 days back from the last sale day A
    ''' (4,400 + 110 n yen, one piece), on A also 28,820 yen in 3 pieces, a return of 3,300 yen on
    ''' A + 1, 1,192 points given, a balance of 10,000; SYSTM closes at month end, year-end March.
    ''' </summary>
    <Fact>
    Public Sub F10_ShowsTheYearOnYearMonthsTotalsBalanceAndPoints()
        Dim frm = StartMain()
        Try
            frm.txt顧客番号.Text = "1"
            gobjKmf.mudtKMF(0).mintKAISYA = gintIni会社
            gobjKmf.mudtKMF(0).mlngCD = 1
            ' The lookup fills gobjKmf for the company and code 1; the last sale day A below is
            ' read from its UDATE in yyyyMMdd form.
            Assert.True(gobjKmf.fnc顧客_get())
            frm.CntFP.mcntFPintF_FUNC(10) = True            ' as the lookup leaves F10 and the
            gblnChk_Cancel = True                           ' cancel flag (focus leaves the boxes)
            Dim dtmA As Date = Date.ParseExact(CStr(gobjKmf.mudtKMF(0).mintUDATE), "yyyyMMdd", Nothing)
            Dim lst売上 As New List(Of Tuple(Of Date, Integer, Decimal, Decimal))   ' day, receipts, yen, pieces
            ' Twenty-four receipts 30 days apart, going back from A: for n = 2 the day is A minus
            ' 60 days and the amount is 4,620.
            For n = 0 To 23
                lst売上.Add(Tuple.Create(dtmA.AddDays(-30 * n), 1, 4400D + 110 * n, 1D))
            Next
            ' With zero receipts this adds only yen and pieces on A, so A's month counts one
            ' receipt. The grand total is 24 × 4,400 + 110 × 276 + 28,820 − 3,300 = 161,480, and
            ' the pieces are 24 + 3 − 1 = 26.
            lst売上.Add(Tuple.Create(dtmA, 0, 28820D, 3D))
            lst売上.Add(Tuple.Create(dtmA.AddDays(1), 1, -3300D, -1D))
            ' Sums item 0 (receipts), 1 (yen) or 2 (pieces) over the days from dtmFrom to dtmTo,
            ' both included, and formats the result with thousands separators as the labels show
            ' it.
            Dim fnc合計 = Function(dtmFrom As Date, dtmTo As Date, intItem As Integer) As String
                            Dim dec As Decimal = 0
                            For Each t In lst売上.Where(Function(x) x.Item1 >= dtmFrom AndAlso x.Item1 <= dtmTo)
                                dec += {CDec(t.Item2), t.Item3, t.Item4}(intItem)
                            Next
                            Return Format(dec, "#,##0")
                        End Function
            Dim dtmToday As Date = Date.ParseExact(CStr(gobjCommDB.mintSYSDATE), "yyyyMMdd", Nothing)
            ' The fiscal year starts on 1 April: a system date in March 2026 gives 1 April 2025,
            ' and one in May 2026 gives 1 April 2026.
            Dim dtm期 As New Date(If(dtmToday.Month > 3, dtmToday.Year, dtmToday.Year - 1), 4, 1)

            Dim frm実績 As FrmMT1005_実績 = Nothing
            Dim bln表示 As Boolean
            Dim tmr As New Timer With {.Interval = 100}
            AddHandler tmr.Tick, Sub()
                                     frm実績 = Application.OpenForms.OfType(Of FrmMT1005_実績)().FirstOrDefault()
                                     ' The labels are read only once the first progress value
                                     ' reaches 20; F1 then closes the screen so the blocked F10
                                     ' press returns.
                                     If frm実績 IsNot Nothing AndAlso frm実績.CntFP86.mcntFPintPbar(1) = 20 Then
                                         tmr.Stop()
                                         bln表示 = frm実績.lbl月12.Visible AndAlso frm実績.lbl累計ポイントValue.Visible
                                         frm実績.CntFP86.cntFkey_Down_Chk(1)
                                     End If
                                 End Sub
            tmr.Start()
            PressKey(frm, 10)
            Assert.False(frm実績.Visible)

            With frm実績
                Dim i As Integer = 1
                ' Month labels run from the fiscal year's start, so lbl月01 is April and lbl月12 is
                ' March.
                For Each lbl In {.lbl月01, .lbl月02, .lbl月03, .lbl月04, .lbl月05, .lbl月06, .lbl月07, .lbl月08, .lbl月09, .lbl月10, .lbl月11, .lbl月12}
                    Dim dtm As Date = dtm期.AddMonths(i - 1)
                    Dim strNo As String = i.ToString("00")
                    Assert.Equal(dtm.Month & " 月", lbl.Text)
                    ' Controls.Find also searches nested containers. Each month's range runs from
                    ' its first to its last day, and the previous-year labels use the same month a
                    ' year back.
                    Assert.Equal(fnc合計(dtm, dtm.AddMonths(1).AddDays(-1), 0), .Controls.Find("lbl本年月" & strNo & "来店数", True)(0).Text)
                    Assert.Equal(fnc合計(dtm, dtm.AddMonths(1).AddDays(-1), 1), .Controls.Find("lbl本年月" & strNo & "買上額", True)(0).Text)
                    Assert.Equal(fnc合計(dtm.AddYears(-1), dtm.AddYears(-1).AddMonths(1).AddDays(-1), 0), .Controls.Find("lbl前年月" & strNo & "来店数", True)(0).Text)
                    Assert.Equal(fnc合計(dtm.AddYears(-1), dtm.AddYears(-1).AddMonths(1).AddDays(-1), 1), .Controls.Find("lbl前年月" & strNo & "買上額", True)(0).Text)
                    i += 1
                Next
                ' Month-to-date and period-to-date totals end on the system date, not on the last
                ' sale day.
                Dim dtm月 As New Date(dtmToday.Year, dtmToday.Month, 1)
                Assert.Equal(fnc合計(dtm月, dtmToday, 1), .lbl当月買上額Value.Text)
                Assert.Equal(fnc合計(dtm月, dtmToday, 2), .lbl当月点数Value.Text)
                Assert.Equal(fnc合計(dtm期, dtmToday, 1), .lbl当期買上額Value.Text)
                Assert.Equal(fnc合計(dtm期, dtmToday, 2), .lbl当期点数Value.Text)
                Assert.Equal("161,480", .lbl累計買上額Value.Text)
                Assert.Equal("26", .lbl累計点数Value.Text)
                Assert.Equal(dtmA.ToString("yyyy/MM/dd"), .lbl最終買上日Value.Text)
                Assert.Equal("33,220", .lbl最終買上額Value.Text)
                Assert.Equal("10,000", .lbl売掛残高Value.Text)
                Assert.Equal("1,192", .lbl過去ポイントValue.Text)
                Assert.Equal("0", .lbl現在ポイントValue.Text)
                Assert.Equal("1,250", .lbl累計ポイントValue.Text)
                Assert.True(bln表示)
            End With

            ' Enter on an emptied number box sets the cancel flag, so F10 finds the box still empty.
            frm.txt顧客番号.Text = ""
            KeyDownOn(frm.txt顧客番号, Keys.Enter)
            PressKey(frm, 10)
            Assert.Empty(Application.OpenForms.OfType(Of FrmMT1005_実績)())
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Each row gives a closing day, a first month and a date, then the expected month and
    ''' fiscal-year ranges. With 99 the month runs to its last day, the 29th in February 2024. With
    ''' 20 it runs from the 21st to the 20th, so 5 April 2025 falls in 21 March to 20 April, while
    ''' 20 March 2025 still belongs to the month and year ending that day.
    ''' </summary>
    <Theory>
    <InlineData(99, 3, 20250331, 20250301, 20250331, 20240401, 20250331)>
    <InlineData(99, 2, 20240210, 20240201, 20240229, 20230301, 20240229)>
    <InlineData(20, 3, 20250405, 20250321, 20250420, 20250321, 20260320)>
    <InlineData(20, 3, 20250320, 20250221, 20250320, 20240321, 20250320)>
    <InlineData(20, 12, 20251225, 20251221, 20260120, 20251221, 20261220)>
    Public Sub ClosingMonthAndFiscalYear_HoldTheDate(ByVal int締日 As Integer, ByVal int期首 As Integer, ByVal intDate As Integer,
            ByVal intMonthFrom As Integer, ByVal intMonthTo As Integer, ByVal intYearFrom As Integer, ByVal intYearTo As Integer)
        Dim obj As New cls共通.mCls日付管理 With {.mint締日 = int締日, .mint期首 = int期首, .mintStartDate = intDate, .mintEndDate = intDate}
        Assert.True(obj.Fnc年月範囲取得())
        Assert.Equal({intMonthFrom, intMonthTo, intYearFrom, intYearTo},
                     {obj.mintStart月日付, obj.mintEnd月日付, obj.mintStart年日付, obj.mintEnd年日付})
    End Sub

    ''' <summary>
    ''' The screen writes a month only when a row comes back, so a month without sales after one
    ''' with sales must give no row; the balance is the one in force on the date asked.
    ''' </summary>
    <Fact>
    Public Sub MonthWithoutSales_GivesNoRow_AndBalanceIsTheOneOnTheDate()
        Dim frm = StartMain()
        gblnChk_Cancel = True
        Try
            Dim dtm As Date = Date.ParseExact(CStr(gobjCommDB.mintSYSDATE), "yyyyMMdd", Nothing)
            Dim fnc集計 = Function(intCd As Integer)
                             With gFrm集計合計
                                 .subPara_new()
                                 ' Slot 1 limits the dates to the 60 days up to the system date
                                 ' and slot 12 limits them to one code; gintRowCo is the number of
                                 ' rows the dialog produced.
                                 .gPara基本(1) = New Frm集計合計.mFrm集計合計.基本項目 With {.blnWhereFlag = True, .lngFrom = CInt(dtm.AddDays(-60).ToString("yyyyMMdd")), .lngTo = gobjCommDB.mintSYSDATE}
                                 .gPara基本(12) = New Frm集計合計.mFrm集計合計.基本項目 With {.blnWhereFlag = True, .lngFrom = intCd, .lngTo = intCd}
                                 .ShowDialog()
                                 Return .gintRowCo
                             End With
                         End Function
            Assert.Equal(1, fnc集計(1))
            ' Code 3 gives no row, and the output table is emptied as well rather than keeping the
            ' row from code 1.
            Assert.Equal(0, fnc集計(3))
            Assert.Equal(0, gFrm集計合計.gudtOutTable_1.Rows.Count)

            Dim fnc残高 = Function(intDays As Integer)
                             With gFrm買掛売掛明細
                                 .subPara_new()
                                 ' Slot 1 sets only an upper date, intDays before the system date,
                                 ' and slot 4 selects code 1. The first row's TOT1_KURI is the
                                 ' balance, and no row gives "none".
                                 .gPara基本(1) = New Frm集計合計.mFrm集計合計.基本項目 With {.blnWhereFlag = True, .lngTo = CInt(dtm.AddDays(-intDays).ToString("yyyyMMdd"))}
                                 .gPara基本(4) = New Frm集計合計.mFrm集計合計.基本項目 With {.blnWhereFlag = True, .lngFrom = 1, .lngTo = 1}
                                 .ShowDialog()
                                 Return If(.gintRowCo = 0, "none", CStr(.gudtOutTable_1.Rows(0)("TOT1_KURI")))
                             End With
                         End Function
            Assert.Equal("15000", fnc残高(50))
            Assert.Equal("none", fnc残高(200))
        Finally
            frm.Close()
        End Try
    End Sub
End Class
