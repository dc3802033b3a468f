' Stand-in for the shop system's input box NnsTextBox, which cannot be had: a TextBox with the
' designer's properties; numeric mode takes digits only and checks its range on leaving, the byte
' limit holds while typing, Enter moves on and focus selects all. Only the members the program uses.

Namespace NnsTextBox
    Public Class NnsTextBox
        Inherits TextBox

        Public Enum USE_MODE
            通常
            数値
            日付
        End Enum

        Public Enum CHAR_MODE
            ZENKAKU
            HANKAKU
        End Enum

        ''' <summary>Set by a screen to skip the range check of every box (while leaving the screen).</summary>
        Public Shared NnsExitCheckSh As Boolean

        Public Property NnsMode As USE_MODE = USE_MODE.通常
        Public Property NnsCharMode As CHAR_MODE = CHAR_MODE.HANKAKU
        Public Property NnsMaxByte As Integer
        Public Property NnsMaxValue As Decimal
        Public Property NnsMinValue As Decimal
        Public Property NnsDecimal As Integer
        Public Property NnsFormat As String = ""
        Public Property NnsDefault As String = ""
        Public Property NnsMsg As String = ""
        Public Property NnsNextFocus As Boolean
        Public Property NnsSelAll As Boolean
        Public Property NnsOnlyChar As String = ""
        Public Property NnsExitCheck As Boolean
        Public Property Nnsﾏｲﾅｽ As Boolean
        ''' <summary>True after leaving with a value outside NnsMinValue..NnsMaxValue.</summary>
        Public Property NnsErrValue As Boolean

        Private Shared ReadOnly mencSJIS As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If e.KeyChar = ChrW(Keys.Enter) Then
                e.Handled = True
                If NnsNextFocus Then Parent.SelectNextControl(Me, True, True, True, True)
                Exit Sub
            End If
            If Char.IsControl(e.KeyChar) Then
                MyBase.OnKeyPress(e)
                Exit Sub
            End If
            Select Case NnsMode
                Case USE_MODE.数値
                    If Not (Char.IsDigit(e.KeyChar) OrElse (Nnsﾏｲﾅｽ AndAlso e.KeyChar = "-"c) OrElse (NnsDecimal > 0 AndAlso e.KeyChar = "."c)) Then e.Handled = True
                Case USE_MODE.日付
                    If Not (Char.IsDigit(e.KeyChar) OrElse e.KeyChar = "/"c) Then e.Handled = True
            End Select
            If Not e.Handled AndAlso NnsOnlyChar <> "" AndAlso NnsOnlyChar.IndexOf(e.KeyChar) < 0 Then e.Handled = True
            If Not e.Handled AndAlso NnsMaxByte > 0 Then
                Dim strNew As String = Text.Remove(SelectionStart, SelectionLength).Insert(SelectionStart, e.KeyChar)
                If mencSJIS.GetByteCount(strNew) > NnsMaxByte Then e.Handled = True
            End If
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            MyBase.OnEnter(e)
            If NnsSelAll Then SelectAll()
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            NnsErrValue = False
            If NnsMode = USE_MODE.数値 AndAlso NnsExitCheck AndAlso Not NnsExitCheckSh AndAlso Text <> "" Then
                Dim decValue As Decimal
                If Not Decimal.TryParse(Text, decValue) OrElse decValue < NnsMinValue OrElse decValue > NnsMaxValue Then
                    NnsErrValue = True
                End If
            End If
            MyBase.OnLeave(e)
        End Sub
    End Class
End Namespace
