Imports MT1005

Friend Module CustomerSearch
    ''' <summary>Looks up customer intCd with F12 over the last year.</summary>
    Public Sub subSearch(ByVal frm As mFrmMT1005, ByVal intCd As Integer)
        frm.txt期間From.Text = Format(Today.AddYears(-1), "yyyy/MM/dd")
        frm.txt顧客番号.Text = CStr(intCd)
        PressKey(frm, 12)
    End Sub
End Module

<Collection("MainForm")>
Public Class CustomerTests

    Private Shared Function fncRow(ByVal dgv As DataGridView, ByVal strCol As String, ByVal objValue As Object) As DataGridViewRow
        For Each row As DataGridViewRow In dgv.Rows
            If row.Cells(strCol).Value.Equals(objValue) Then Return row
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub F12_ShowsCustomerAndSortedHistory_OtherTransactionHighlighted()
        Dim frm = StartMain()
        Try
            subSearch(frm, 1)
            Assert.Equal("山田 太郎", frm.lbl顧客名Value.Text)
            Dim intAge As Integer = Today.Year - 1980 - If(Today < New Date(Today.Year, 5, 15), 1, 0)
            Assert.Equal(intAge & " 歳", frm.lbl年齢Value.Text)
            Assert.Equal("本店", frm.lbl加入店舗Value.Text)
            Assert.Equal("鈴木 一郎", frm.lbl担当者Value.Text)
            Assert.Equal("平日", frm.lbl自由区分6Value.Text)
            Assert.Equal("1,250", frm.lblポイントValue.Text)

            Dim dgv = frm.dgv履歴
            For i = 1 To dgv.RowCount - 1
                Assert.True(CInt(dgv.Rows(i - 1).Cells("日付").Value) >= CInt(dgv.Rows(i).Cells("日付").Value))
            Next
            ' The other transaction (DKUBN 2) carries its DATA3/DATA4 names and is highlighted.
            Dim rowT = fncRow(dgv, "伝票", 1050)
            Assert.Equal("売掛入金 (現金:振込)", rowT.Cells("商品名").Value)
            Assert.Equal(Color.LightCyan, rowT.Cells(0).Style.BackColor)
            Assert.NotEqual(Color.LightCyan, fncRow(dgv, "伝票", 1100).Cells(0).Style.BackColor)
            ' A department line is named by BUMON; a product missing in its store falls back to store 0.
            Assert.Equal("雑貨", fncRow(dgv, "商品コード", 0L).Cells("商品名").Value)
            Assert.Equal("コットンシャツ", fncRow(dgv, "店舗", 2).Cells("商品名").Value)
            Assert.Equal("コットンシャツ（本店）", fncRow(dgv, "伝票", 1000).Cells("商品名").Value)
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Items switched off in the screen definition: a history column off leaves no gap before the
    ''' next one; with the customer number off, F12 fetches no customer and shows the empty record,
    ''' which also prints (here to a PDF).
    ''' </summary>
    <Fact>
    Public Sub DefinitionItemsOff_HistoryColumnOff_CustomerNumberOffShowsAndPrintsEmptyRecord()
        Dim frm = StartMain()
        Try
            gudt項目Data(39).mintFlag = 0                   ' Field02 店舗
            subSearch(frm, 1)
            Assert.False(frm.dgv履歴.Columns.Contains("店舗"))
            Assert.Equal(1, frm.dgv履歴.Columns("担当").Index)

            gudt項目Data(1).mintFlag = 0                    ' 顧客番号
            subSearch(frm, 2)
            Assert.Equal("", frm.lbl顧客名Value.Text)
            Assert.Equal("", frm.lbl備考Value.Text)
            gobjCommDB.mstrCSV_Write_File_Name = IO.Path.Combine(IO.Path.GetTempPath(), "MT1005_ItemsOff.pdf")
            IO.File.Delete(gobjCommDB.mstrCSV_Write_File_Name)
            gintPrintType = 3
            Call New mFrmRptPrint().ShowDialog()
            Assert.True(IO.File.Exists(gobjCommDB.mstrCSV_Write_File_Name))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub LeavingCardBox_WrongCheckDigitIsError2_RightLabelLoadsThatCard()
        Dim frm = StartMain()
        Try
            frm.txtカード番号.Text = "2010000000114"
            frm.txt顧客番号.Focus()
            Pump()
            Assert.Equal("チェックディジットエラーです。", frm.CntFP.mcntFPstrMsg)
            Assert.Equal("", frm.lbl顧客名Value.Text)

            frm.txtカード番号.Text = "2010000000113"
            frm.txt顧客番号.Focus()
            Pump()
            Assert.Equal("1000000011", frm.txtカード番号.Text)
            Assert.Equal("1", frm.txt顧客番号.Text)
            Assert.Equal("優良顧客（予備カード）", frm.lbl備考Value.Text)
            Assert.True(frm.dgv履歴.RowCount > 0)
        Finally
            frm.Close()
        End Try
    End Sub

    <Theory>
    <InlineData(0L, 20, 0, 0L)>
    <InlineData(-1L, 20, 4, 0L)>
    <InlineData(12345678901234L, 20, 1, 0L)>
    <InlineData(3010000000013L, 20, 3, 0L)>
    <InlineData(1000000001L, 20, 0, 1000000001L)>
    <InlineData(2010000000114L, 0, 0, 2010000000114L)>
    Public Sub CustomerLabel_ErrorsAndPlainNumbers(ByVal lngIn As Long, ByVal intLabel As Integer, ByVal intErr As Integer, ByVal lngOut As Long)
        Dim objJAN As New cls共通.mClsＪＡＮ管理 With {.mlngInJAN = lngIn, .mintKYAKU_Label_CD = intLabel}
        Assert.Equal(intErr = 0, objJAN.Fnc顧客ラベル処理())
        Assert.Equal(intErr, objJAN.mintErr_CD)
        Assert.Equal(lngOut, objJAN.mlngOutJAN)
    End Sub

    <Fact>
    Public Sub UnknownNumberClearsTheScreen_NoHistoryGivesMessage15AndKeysOff()
        Dim frm = StartMain()
        Try
            ' Down (as the form's KeyDown does it) into the number box; F12 moves the focus away
            ' first (here: to the grid), so the box is left before the key acts.
            gblnChk_Cancel = True
            frm.SelectNextControl(frm.txtカード番号, True, True, True, True)
            frm.txt顧客番号.Text = "99"
            frm.dgv履歴.Focus()
            Pump()
            PressKey(frm, 12)
            Assert.Equal("顧客番号99 は登録されていません。", frm.CntFP.mcntFPstrMsg)
            Assert.Equal("0", frm.txt顧客番号.Text)
            Assert.Equal("", frm.lbl顧客名Value.Text)
            ' Enter on an emptied box sets the cancel flag, so F12 finds it empty: number 0.
            frm.txt顧客番号.Text = ""
            KeyDownOn(frm.txt顧客番号, Keys.Enter)
            PressKey(frm, 12)
            Assert.Equal("顧客番号0 は登録されていません。", frm.CntFP.mcntFPstrMsg)

            subSearch(frm, 1)
            Assert.True(frm.CntFP.mcntFPintF_FUNC(8))
            Dim strTitle As String = ""
            Using tmr = OnModal(Function(f) f.Text = "確認", Sub(f)
                                                               strTitle = f.Text
                                                               f.Close()
                                                           End Sub)
                subSearch(frm, 3)
            End Using
            Assert.Equal("確認", strTitle)
            Assert.Equal("該当するデータがありません。", gobjCommDB.mstrMsg_1)
            Assert.Equal("佐藤 次郎", frm.lbl顧客名Value.Text)
            For Each intKey In {5, 6, 7, 8, 10}
                Assert.False(frm.CntFP.mcntFPintF_FUNC(intKey), "F" & intKey)
            Next
        Finally
            frm.Close()
        End Try
    End Sub
End Class
