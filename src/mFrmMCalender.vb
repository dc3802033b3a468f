''' <summary>
''' 日付選択カレンダー：日付を選ぶ（ダブルクリック、Enter、DateSelected）と mdtmOutDate と
''' mblnOutFlag = True を返して閉じる。Esc は mblnOutFlag = False で閉じる。
''' </summary>
Public Class mFrmMCalender
    Inherits System.Windows.Forms.Form

    Friend WithEvents mclMCalender1 As New System.Windows.Forms.MonthCalendar
    ''' <summary>
    ''' Closing by the title-bar button sets neither field, so a new form reports False.
    ''' </summary>
    Public mblnOutFlag As Boolean
    Public mdtmOutDate As Date

    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Me.StartPosition = FormStartPosition.Manual
        ' KeyPreview lets the form's KeyDown handler see Enter and Escape before the focused
        ' calendar does; without it those keys would reach only the calendar.
        Me.KeyPreview = True
        Me.ShowInTaskbar = False
        ' With one date allowed, SelectionStart is exactly the chosen day.
        mclMCalender1.MaxSelectionCount = 1
        mclMCalender1.Location = New Point(0, 0)
        Me.Controls.Add(mclMCalender1)
        Me.AutoSize = True
        ' GrowAndShrink fits the window to the calendar at 0,0.
        Me.AutoSizeMode = AutoSizeMode.GrowAndShrink
    End Sub

    Private Sub subDate_Select()
        mdtmOutDate = mclMCalender1.SelectionStart
        mblnOutFlag = True
        Me.Close()
    End Sub

    Private Sub mclMCalender1_DateSelected(ByVal sender As Object, ByVal e As DateRangeEventArgs) Handles mclMCalender1.DateSelected
        subDate_Select()
    End Sub

    Private Sub mclMCalender1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles mclMCalender1.DoubleClick
        subDate_Select()
    End Sub

    Private Sub mFrmMCalender_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                subDate_Select()
            Case Keys.Escape
                mblnOutFlag = False
                Me.Close()
        End Select
    End Sub
End Class
