Imports MT1005

''' <summary>
''' Checks the detail screen that F8 opens after a search. fncDetailRows reads every grid row into a
''' map from column name to shown text, and fncRow picks one row out by a column's value. Each test
''' loads the rows with subSearch, then compares them with the monitor query's row count and with
''' the sample sales. The second test changes the colour and size globals before the search runs.
''' </summary>
<Collection("MainForm")>
Public Class DetailTests

    ''' <summary>Presses F8 and reads the detail screen's rows (column name to shown text), then F1.</summary>
    Private Shared Function fncDetailRows(ByVal frm As mFrmMT1005) As List(Of Dictionary(Of String, String))
        Dim lst As New List(Of Dictionary(Of String, String))
        ' The timer is armed before F8 because the detail screen is modal and PressKey does not
        ' return until it closes; the callback runs from the modal's message loop, and Using
        ' disposes the timer afterwards.
        Using tmr = OnModal(Function(f) TypeOf f Is FrmMT1005_明細 AndAlso f.Visible,
                            Sub(f)
                                Dim frmD = CType(f, FrmMT1005_明細)
                                For Each row As DataGridViewRow In frmD.DgvMeisai.Rows
                                    Dim dic As New Dictionary(Of String, String)
                                    For Each cell As DataGridViewCell In row.Cells
                                        ' FormattedValue gives the text as the grid shows it, such
                                        ' as -3,000 rather than the raw amount.
                                        dic(frmD.DgvMeisai.Columns(cell.ColumnIndex).Name) = CStr(cell.FormattedValue)
                                    Next
                                    lst.Add(dic)
                                Next
                                ' F1 on the detail's own key bar closes it, which lets the blocked
                                ' F8 press return.
                                frmD.CntFP863.cntFkey_Down_Chk(1)
                            End Sub)
            PressKey(frm, 8)
        End Using
        Return lst
    End Function

    Private Shared Function fncRow(ByVal lst As List(Of Dictionary(Of String, String)), ByVal strCol As String, ByVal strValue As String) As Dictionary(Of String, String)
        ' Find returns the first matching row or Nothing; a column name missing from the grid
        ' throws instead.
        Return lst.Find(Function(dic) dic(strCol) = strValue)
    End Function

    <Fact>
    Public Sub F8_ShowsTheSalesLinesWithTheirNames_NewestFirst()
        Dim frm = StartMain()
        Try
            subSearch(frm, 1)
            Dim lst = fncDetailRows(frm)
            Assert.Equal(gFrmモニタ.gintRowCoM, lst.Count)
            For i = 1 To lst.Count - 1
                ' Dates are yyyy/MM/dd strings, so ordinal order is date order: each row must not
                ' be later than the one before it.
                Assert.True(String.CompareOrdinal(lst(i - 1)("買上日付"), lst(i)("買上日付")) >= 0)
            Next
            Dim dicR = lst(0)
            Assert.Equal(Format(Today.AddDays(-2), "yyyy/MM/dd"), dicR("買上日付"))
            Assert.Equal("返品", dicR("区分"))
            Assert.Equal("本店", dicR("店舗名称"))
            Assert.Equal("鈴木 一郎", dicR("担当名称"))
            Assert.Equal("アオヤマ商事", dicR("メーカー"))
            Assert.Equal("レッド", dicR("カラー"))
            Assert.Equal("レザーベルト", dicR("商品名称"))
            Assert.Equal("-3,000", dicR("金額"))
            Dim dicS = fncRow(lst, "店舗", "2")
            Assert.Equal("駅前店", dicS("店舗名称"))
            Assert.Equal("田中 二郎", dicS("担当名称"))
            Assert.Equal("ネイビー", dicS("カラー"))
            Assert.Equal("Ｍ", dicS("サイズ"))
            Assert.Equal("コットンシャツ", dicS("商品名称"))
            Assert.Equal("雑貨", fncRow(lst, "商品", "0")("商品名称"))
            Assert.True(frm.Visible)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ColourAndSizeSettingsNot0_ShowTheLinesOwnText()
        Dim frm = StartMain()
        Try
            gintColor_Select = 1
            gintSize_Select = 1
            subSearch(frm, 1)
            Dim dicS = fncRow(fncDetailRows(frm), "店舗", "2")
            Assert.Equal("NAVY", dicS("カラー"))
            Assert.Equal("M", dicS("サイズ"))
        Finally
            frm.Close()
        End Try
    End Sub
End Class
