' Stand-ins for the shop system's screen parts cntFkeyPanel, cntFkeyPanel86, cntHeadPanel and
' cntHeadPanel86, which cannot be had: the function-key bar (key buttons, message line, progress)
' and the header panel. Only the members the program calls.

Namespace cntFkeyPanel
    ''' <summary>
    ''' Function-key bar. Slots 1-12 are F1-F12, slots 13-24 the same keys with Shift; slot 0 is
    ''' the bar itself. A key or a click on an enabled slot raises cntFkey_Down.
    ''' </summary>
    Public Class cntFkeyPanel
        Inherits UserControl

        Public Event cntFkey_Down(ByVal intFkey As Integer)

        Public mcntFPintF_FUNC(24) As Boolean
        Public mcntFPstrL_NAME(24) As String
        Public mcntFPstrB_NAME(24) As String
        Public mcntFPcolBColor(24) As Color
        Public mcntFPcolFColor(24) As Color
        Public mcntFPstrMsg As String = ""
        Public mcntFPintPbar(1) As Integer

        Private mblnShift As Boolean
        Private ReadOnly mlblKey(12) As Label
        Private ReadOnly mbtnKey(12) As Button
        Private ReadOnly mlblMsg As New Label
        Private ReadOnly mpbr As New ProgressBar

        Public Sub New()
            Me.Size = New Size(1015, 100)
            Me.AutoScaleMode = AutoScaleMode.None
            mlblMsg.ForeColor = Color.Red
            Controls.Add(mlblMsg)
            Controls.Add(mpbr)
            For i As Integer = 1 To 12
                mlblKey(i) = New Label With {.TextAlign = ContentAlignment.MiddleCenter}
                mbtnKey(i) = New Button With {.Tag = i, .TabStop = False}
                AddHandler mbtnKey(i).Click, AddressOf subButton_Click
                Controls.Add(mlblKey(i))
                Controls.Add(mbtnKey(i))
            Next
            AddHandler Resize, Sub() subLayout()
            subLayout()
            mcntFP_Init()
        End Sub

        Private Sub subLayout()
            Dim intW As Integer = Math.Max(1, (Width - 8) \ 12)
            mlblMsg.SetBounds(4, 2, Math.Max(1, Width - 312), 22)
            mpbr.SetBounds(Math.Max(0, Width - 304), 4, 296, 18)
            For i As Integer = 1 To 12
                mlblKey(i).SetBounds(4 + (i - 1) * intW, 28, intW - 2, 18)
                mbtnKey(i).SetBounds(4 + (i - 1) * intW, 48, intW - 2, Math.Max(20, Height - 52))
            Next
        End Sub

        ''' <summary>Clears every slot, the message and the progress.</summary>
        Public Sub mcntFP_Init()
            For i As Integer = 0 To 24
                mcntFPintF_FUNC(i) = False
                mcntFPstrL_NAME(i) = ""
                mcntFPstrB_NAME(i) = ""
                mcntFPcolBColor(i) = SystemColors.Control
                mcntFPcolFColor(i) = SystemColors.ControlText
            Next
            mcntFPstrMsg = ""
            mcntFPintPbar(0) = 0
            mcntFPintPbar(1) = 0
            mblnShift = False
        End Sub

        ''' <summary>1 draws F1-F12, 2 the Shift page, 5 the message, 6 the progress.</summary>
        Public Sub cntsubFP_Disp(ByVal intMode As Integer)
            Select Case intMode
                Case 1, 2
                    mblnShift = (intMode = 2)
                    Dim intBase As Integer = If(mblnShift, 12, 0)
                    For i As Integer = 1 To 12
                        Dim n As Integer = i + intBase
                        mlblKey(i).Text = mcntFPstrL_NAME(n)
                        mbtnKey(i).Text = mcntFPstrB_NAME(n)
                        mbtnKey(i).BackColor = mcntFPcolBColor(n)
                        mbtnKey(i).ForeColor = mcntFPcolFColor(n)
                        mbtnKey(i).Enabled = mcntFPintF_FUNC(0) AndAlso mcntFPintF_FUNC(n)
                        mbtnKey(i).Visible = mcntFPstrB_NAME(n) <> ""
                    Next
                Case 5
                    mlblMsg.Text = mcntFPstrMsg
                Case 6
                    mpbr.Maximum = Math.Max(0, mcntFPintPbar(0))
                    mpbr.Value = Math.Min(mpbr.Maximum, Math.Max(0, mcntFPintPbar(1)))
            End Select
            Refresh()
        End Sub

        ''' <summary>A pressed key: on the Shift page n becomes n + 12; enabled slots raise cntFkey_Down.</summary>
        Public Sub cntFkey_Down_Chk(ByVal intFkey As Integer)
            If mblnShift AndAlso intFkey <= 12 Then intFkey += 12
            If intFkey < 1 OrElse intFkey > 24 Then Exit Sub
            If Not (mcntFPintF_FUNC(0) AndAlso mcntFPintF_FUNC(intFkey)) Then Exit Sub
            RaiseEvent cntFkey_Down(intFkey)
        End Sub

        Private Sub subButton_Click(ByVal sender As Object, ByVal e As EventArgs)
            cntFkey_Down_Chk(CInt(CType(sender, Button).Tag))
        End Sub
    End Class
End Namespace

Namespace cntFkeyPanel86
    ''' <summary>The same bar for the smaller screens.</summary>
    Public Class cntFkeyPanel86
        Inherits cntFkeyPanel.cntFkeyPanel
    End Class
End Namespace

Namespace cntHaedPanel
    ''' <summary>Header: names 0-9 (program ID, name, version, store, terminal, staff) shown in a row.</summary>
    Public Class cntHeadPanel
        Inherits UserControl

        Public mcntHP_NAME(9) As String
        Private ReadOnly mlblName(9) As Label

        Public Sub New()
            Me.Size = New Size(1015, 100)
            Me.BackColor = Color.LightSteelBlue
            For i As Integer = 0 To 9
                mlblName(i) = New Label With {.AutoSize = True}
                Controls.Add(mlblName(i))
            Next
            mcntHP_Init()
        End Sub

        Public Sub mcntHP_Init()
            For i As Integer = 0 To 9
                mcntHP_NAME(i) = ""
            Next
        End Sub

        ''' <summary>Shows names 0-2 on the first line and 3-9 on the second.</summary>
        Public Sub mcntHP_Disp()
            Dim intX As Integer = 8
            For i As Integer = 0 To 9
                If i = 3 Then intX = 8
                mlblName(i).Text = mcntHP_NAME(i)
                mlblName(i).Location = New Point(intX, If(i < 3, 10, 50))
                intX += mlblName(i).PreferredWidth + 12
            Next
        End Sub
    End Class
End Namespace

Namespace cntHaedPanel86
    Public Class cntHeadPanel86
        Inherits cntHaedPanel.cntHeadPanel
    End Class
End Namespace
