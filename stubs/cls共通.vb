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

        Private Sub mFrmPassWord_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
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
                    Me.DialogResult = DialogResult.OK
                Case Keys.Escape
                    mintPassWord = 0
                    Me.DialogResult = DialogResult.Cancel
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

        Public Function Fnc日付範囲取得() As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function Fnc年月範囲取得() As Boolean
            Throw New NotImplementedException()
        End Function
    End Class

    ''' <summary>Customer-label check of a card number.</summary>
    Public Class mClsＪＡＮ管理
        Public mlngInJAN As Long
        Public mintKYAKU_Label_CD As Integer
        Public mlngOutJAN As Long
        Public mintErr_CD As Integer

        Public Function Fnc顧客ラベル処理() As Boolean
            Throw New NotImplementedException()
        End Function
    End Class

End Namespace
