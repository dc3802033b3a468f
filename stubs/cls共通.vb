' Stand-in for the shop system's shared library cls共通, which cannot be had: the password dialog,
' the date-range helper and the customer-label (card number) check. Only the members the program calls.

Namespace cls共通

    ''' <summary>Modal password entry: Enter keeps the number typed in mintPassWord, Esc leaves 0.</summary>
    Public Class mFrmPassWord
        Inherits Form
        Public mintPassWord As Integer
        Private WithEvents mtxtPassWord As New TextBox

        Public Sub New()
            Me.Text = "パスワード"
            Me.ClientSize = New Size(240, 64)
            Me.FormBorderStyle = FormBorderStyle.FixedDialog
            Me.StartPosition = FormStartPosition.CenterScreen
            Me.KeyPreview = True
            Dim lbl As New Label With {.Text = "パスワードを入力してください。", .AutoSize = True, .Location = New Point(8, 8)}
            mtxtPassWord.SetBounds(8, 32, 224, 24)
            mtxtPassWord.UseSystemPasswordChar = True
            Controls.Add(lbl)
            Controls.Add(mtxtPassWord)
        End Sub

        ''' <summary>
        ''' The one instance is shown again and again: it leaves the form that owned it this time, so
        ''' that closing that form does not dispose it (Mono makes the active form the owner).
        ''' </summary>
        Public Shadows Function ShowDialog() As DialogResult
            Dim res As DialogResult = MyBase.ShowDialog()
            Me.Owner = Nothing
            Return res
        End Function

        Private Sub mFrmPassWord_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
            If Not Visible Then Exit Sub
            mintPassWord = 0
            mtxtPassWord.Text = ""
            mtxtPassWord.Focus()
        End Sub

        Private Sub mtxtPassWord_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles mtxtPassWord.KeyPress
            If Not (Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar)) Then e.Handled = True
        End Sub

        Private Sub mFrmPassWord_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
            Select Case e.KeyCode
                Case Keys.Enter
                    e.Handled = True
                    Integer.TryParse(mtxtPassWord.Text, mintPassWord)
                    Me.Close()
                Case Keys.Escape
                    mintPassWord = 0
                    Me.Close()
            End Select
        End Sub
    End Class

    ''' <summary>Date ranges: age in whole years, the closing month and the fiscal year holding a date.</summary>
    Public Class mCls日付管理
        Public mint週開始 As Integer
        Public mint期首 As Integer
        Public mint締日 As Integer
        Public mintStartDate As Integer
        Public mintEndDate As Integer
        Public mint年齢年 As Integer
        Public mintStart月日付 As Integer
        Public mintEnd月日付 As Integer
        Public mintStart年日付 As Integer
        Public mintEnd年日付 As Integer

        ''' <summary>Whole years from mintStartDate to mintEndDate (yyyymmdd): 19800515 to 20260514 is 45.</summary>
        Public Function Fnc日付範囲取得() As Boolean
            mint年齢年 = (mintEndDate - mintStartDate) \ 10000
            Return True
        End Function

        Public Function Fnc年月範囲取得() As Boolean
            ' 締め日（99 は月末、月に無い日も月末）: the last day of a closing month, month 0 or 13 allowed
            Dim fnc締め = Function(intY As Integer, intM As Integer) As Date
                              Dim dtm As Date = New Date(intY, 1, 1).AddMonths(intM - 1)
                              Return dtm.AddDays(Math.Min(mint締日, Date.DaysInMonth(dtm.Year, dtm.Month)) - 1)
                          End Function
            Dim dtmDate As Date = Date.ParseExact(CStr(mintStartDate), "yyyyMMdd", Nothing)
            ' 締め月: from the day after the previous closing to the closing on or after the date
            Dim dtmEnd As Date = fnc締め(dtmDate.Year, dtmDate.Month)
            If dtmDate > dtmEnd Then dtmEnd = fnc締め(dtmDate.Year, dtmDate.Month + 1)
            mintStart月日付 = CInt(fnc締め(dtmEnd.Year, dtmEnd.Month - 1).AddDays(1).ToString("yyyyMMdd"))
            mintEnd月日付 = CInt(dtmEnd.ToString("yyyyMMdd"))
            ' 年度: the twelve closing months ending with the closing month of mint期首 (決算月)
            Dim intYear As Integer = If(dtmEnd.Month > mint期首, dtmEnd.Year + 1, dtmEnd.Year)
            mintStart年日付 = CInt(fnc締め(intYear - 1, mint期首).AddDays(1).ToString("yyyyMMdd"))
            mintEnd年日付 = CInt(fnc締め(intYear, mint期首).ToString("yyyyMMdd"))
            Return True
        End Function
    End Class

    ''' <summary>Customer-label check of a card number.</summary>
    Public Class mClsＪＡＮ管理
        Public mlngInJAN As Long
        Public mintKYAKU_Label_CD As Integer
        Public mlngOutJAN As Long
        Public mintErr_CD As Integer

        ''' <summary>
        ''' A 13-digit label is the label code (2 digits), the card number (10) and a JAN check digit;
        ''' other numbers are card numbers as they are. False with mintErr_CD 1 to 4 on an error.
        ''' </summary>
        Public Function Fnc顧客ラベル処理() As Boolean
            Dim strJAN As String = CStr(mlngInJAN)
            Dim intSum As Integer

            mintErr_CD = 0
            mlngOutJAN = 0
            If mlngInJAN < 0 Then
                mintErr_CD = 4
            ElseIf mintKYAKU_Label_CD = 0 OrElse strJAN.Length < 13 Then
                mlngOutJAN = mlngInJAN
            ElseIf strJAN.Length > 13 Then
                mintErr_CD = 1
            ElseIf CInt(strJAN.Substring(0, 2)) <> mintKYAKU_Label_CD Then
                mintErr_CD = 3
            Else
                ' Weights 1 and 3 from the left over the first twelve digits.
                For i As Integer = 0 To 11
                    intSum += CInt(strJAN.Substring(i, 1)) * If(i Mod 2 = 0, 1, 3)
                Next
                If (10 - intSum Mod 10) Mod 10 <> CInt(strJAN.Substring(12, 1)) Then
                    mintErr_CD = 2
                Else
                    mlngOutJAN = CLng(strJAN.Substring(2, 10))
                End If
            End If
            Return mintErr_CD = 0
        End Function
    End Class

End Namespace
