Imports MT1005

''' <summary>
''' Checks that the settings screen behind Shift+F5 stays open only after the right password. A
''' callback on the password dialog types the password, schedules a later check of the settings
''' form, and then presses Enter.
''' </summary>
<Collection("MainForm")>
Public Class SettingsTests

    ''' <summary>Shift+F5 (slot 17) opens the settings screen behind the super password.</summary>
    <Theory>
    <InlineData("1234", True)>
    <InlineData("999", False)>
    Public Sub ShiftF5_SettingsStayOpenOnlyWithTheSuperPassword(ByVal strPassWord As String, ByVal blnOpen As Boolean)
        Dim frm = StartMain()
        Try
            Dim blnOpenAfterPassword As Boolean
            WhenShown(Of cls共通.mFrmPassWord)(
                Sub(frmPW)
                    Dim frm設定 = Application.OpenForms.OfType(Of FrmMT1005_設定)().First()
                    frmPW.Controls.OfType(Of TextBox)().First().Text = strPassWord
                    If Not blnOpen Then CloseMessageBox()
                    ' The check runs 600 ms later, after Enter has been handled; a settings screen
                    ' still open is closed with F1 so the final assertion finds none.
                    After(600, Sub()
                                   blnOpenAfterPassword = frm設定.Visible AndAlso Not frm設定.IsDisposed
                                   If blnOpenAfterPassword Then frm設定.CntFP.cntFkey_Down_Chk(1)
                               End Sub)
                    KeyDownOn(frmPW, Keys.Enter)
                End Sub)
            ' Switches the key bar to its second page, where key 5 is the shifted slot.
            frm.CntFP.cntsubFP_Disp(2)
            PressKey(frm, 5)
            Pump(800)
            Assert.Equal(blnOpen, blnOpenAfterPassword)
            Assert.Empty(Application.OpenForms.OfType(Of FrmMT1005_設定)())
        Finally
            frm.Close()
        End Try
    End Sub
End Class
