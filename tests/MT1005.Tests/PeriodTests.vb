Imports MT1005

<Collection("MainForm")>
Public Class PeriodTests

    ''' <summary>A double-click on the period box opens the calendar on its date; the chosen date lands in the box.</summary>
    <Fact>
    Public Sub DoubleClickOnPeriod_CalendarDateLandsInTheBox()
        Dim frm = StartMain()
        Try
            Dim dtmShownOn As Date
            WhenShown(Of mFrmMCalender)(
                Sub(frmMC)
                    dtmShownOn = frmMC.mclMCalender1.SelectionEnd
                    frmMC.mclMCalender1.SetDate(New Date(2025, 11, 3))
                    KeyDownOn(frmMC, Keys.Enter)
                End Sub)
            frm.txt期間From.Text = "2026/01/15"
            gblnChk_Cancel = True    ' moved there by the arrow keys, past the card box's check
            frm.txt期間From.Focus()
            Pump()
            GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                Invoke(frm.txt期間From, {EventArgs.Empty})
            Pump()
            Assert.Equal(New Date(2026, 1, 15), dtmShownOn)
            Assert.Equal("2025/11/03", frm.txt期間From.Text)
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>Leaving To with From after To shows message 16 and keeps the focus on To.</summary>
    <Fact>
    Public Sub FromAfterTo_ShowsMessage16_AndKeepsFocusOnTo()
        Dim frm = StartMain()
        Try
            frm.txt期間From.Text = "2026/12/10"
            frm.txt期間To.Text = "2026/12/01"
            gblnChk_Cancel = True    ' moved there by the arrow keys, past the card box's check
            frm.txt期間To.Focus()
            Pump()
            frm.txt顧客番号.Focus()
            Pump()
            Assert.Equal("期間の指定に誤りがあります。（開始日＞終了日）", frm.CntFP.mcntFPstrMsg)
            Assert.Same(frm.txt期間To, frm.ActiveControl)
        Finally
            frm.Close()
        End Try
    End Sub
End Class
