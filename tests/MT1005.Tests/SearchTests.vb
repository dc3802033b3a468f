Imports MT1005

<Collection("MainForm")>
Public Class SearchTests

    ''' <summary>
    ''' F9 lists every card of the customers whose kana starts with the text; a double-click with no
    ''' row selected does nothing; F12 loads the chosen one.
    ''' </summary>
    <Fact>
    Public Sub F9_KanaList_ChosenCustomerLoads()
        Dim frm = StartMain()
        Try
            Dim lstCards As New List(Of Long)
            WhenShown(Of frm顧客リスト)(
                Sub(frmList)
                    For Each row As DataGridViewRow In frmList.dgvBody.Rows
                        lstCards.Add(CLng(row.Cells(1).Value))
                    Next
                    frmList.dgvBody.ClearSelection()
                    GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                        Invoke(frmList.dgvBody, {EventArgs.Empty})
                    Assert.True(frmList.Visible)
                    frmList.dgvBody.Rows(lstCards.IndexOf(1000000002)).Selected = True
                    frmList.CntFP86.cntFkey_Down_Chk(12)
                End Sub)
            frm.txt期間From.Text = Format(Today.AddYears(-1), "yyyy/MM/dd")
            frm.txtフリガナ.Text = "ﾔﾏ"
            KeyDownOn(frm, Keys.F9)
            Pump()
            Assert.Equal({1000000001L, 1000000011L, 1000000002L}, lstCards)
            Assert.Equal("2", frm.txt顧客番号.Text)
            Assert.Equal("1000000002", frm.txtカード番号.Text)
            Assert.Equal("山本 花子", frm.lbl顧客名Value.Text)
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>No match shows message 15 and closes the list with nothing chosen; no kana lists everyone.</summary>
    <Theory>
    <InlineData("ﾝﾝﾝ", 0)>
    <InlineData("", 4)>
    Public Sub KanaList_NoMatchAndEmptyKana(ByVal strKana As String, ByVal intRows As Integer)
        Dim frm = StartMain()
        Try
            Dim intListed As Integer = 0
            If intRows = 0 Then
                CloseMessageBox()
            Else
                WhenShown(Of frm顧客リスト)(
                    Sub(frmList)
                        intListed = frmList.dgvBody.Rows.Count
                        frmList.CntFP86.cntFkey_Down_Chk(1)
                    End Sub)
            End If
            frm.txtフリガナ.Text = strKana
            frm.btnカナ検索.PerformClick()
            Pump()
            Assert.Equal(intRows, intListed)
            Assert.Equal("0", frm.txt顧客番号.Text)
            Assert.Empty(Application.OpenForms.OfType(Of frm顧客リスト)())
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>
    ''' F11: the customer search's choice goes into the card box and the customer loads by card, also
    ''' after a customer was loaded by Enter in the number box (its history query takes the focus).
    ''' </summary>
    <Fact>
    Public Sub F11_CustomerSearch_ChosenCardLoadsCustomer()
        Dim frm = StartMain()
        Try
            frm.txt期間From.Text = Format(Today.AddYears(-1), "yyyy/MM/dd")
            frm.txt顧客番号.Focus()
            frm.txt顧客番号.Text = "1"
            KeyDownOn(frm.txt顧客番号, Keys.Enter)
            Pump()
            Assert.Equal("山田 太郎", frm.lbl顧客名Value.Text)
            WhenShown(Of Frm顧客検索.mFrm顧客検索)(
                Sub(frmSearch)
                    frmSearch.Controls.OfType(Of TextBox)().First().Text = "山本"
                    Pump()
                    KeyDownOn(frmSearch, Keys.Enter)
                End Sub)
            KeyDownOn(frm, Keys.F11)
            Pump(500)
            Assert.Equal("1000000002", frm.txtカード番号.Text)
            Assert.Equal("2", frm.txt顧客番号.Text)
            Assert.Equal("山本 花子", frm.lbl顧客名Value.Text)
        Finally
            frm.Close()
        End Try
    End Sub
End Class
