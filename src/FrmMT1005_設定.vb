''' <summary>
''' 抽出設定フォーム
''' </summary>
''' <remarks></remarks>
Public Class FrmMT1005_設定
    ''' <summary>F終了</summary>
    ''' <remarks></remarks>
    Private Const F終了 As Integer = 1
    ''' <summary>F中止</summary>
    ''' <remarks></remarks>
    Private Const F中止 As Integer = 3
    ''' <summary>F実行</summary>
    ''' <remarks></remarks>
    Private Const F実行 As Integer = 12

    ''' <summary>ファンクションキーのカスタマイズ時の１時バッファ</summary>
    Private Fkey(24) As Boolean


    ''' <summary>
    ''' Shown does the setup in a fixed order. It resets the header and function-key panels, labels
    ''' the keys this screen uses, copies the key flags, draws the panel, and only then asks for the
    ''' password. So the password dialog opens over a fully drawn form.
    ''' </summary>
    Private Sub FrmMT1005_設定_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        '初期処理
        CntHP.mcntHP_Init()
        ' Both controls are initialised before any of their arrays are written, so the values set
        ' below are the ones the display calls use.
        CntFP.mcntFP_Init()

        CntHP.mcntHP_NAME(0) = "顧客抽出　設定"
        ' The title goes into slot 0 of the header's name array before it is drawn.
        CntHP.mcntHP_Disp()

        'ファンクションキーのカスタマイズ設定
        '     F1 終了
        '     F2
        '     F3 中止
        '     F4
        '     F5
        '     F6
        '     F7
        '     F8
        '     F9
        '     F10
        '     F11
        '     F12 実行
        '
        CntFP.mcntFPintF_FUNC(0) = True
        ' Each key's slot index equals its function-key number (F1 → 1, F3 → 3, F12 → 12). That is
        ' the same number KeyDown passes to cntFkey_Down_Chk and the handler receives.
        CntFP.mcntFPintF_FUNC(F終了) = True
        CntFP.mcntFPstrL_NAME(F終了) = "F1"
        CntFP.mcntFPstrB_NAME(F終了) = "終了"
        CntFP.mcntFPcolBColor(F終了) = System.Drawing.Color.LightCoral
        CntFP.mcntFPcolFColor(F終了) = System.Drawing.Color.Black

        CntFP.mcntFPintF_FUNC(F中止) = True
        CntFP.mcntFPstrL_NAME(F中止) = "F3"
        CntFP.mcntFPstrB_NAME(F中止) = "中止"
        CntFP.mcntFPcolBColor(F中止) = System.Drawing.Color.LightPink
        CntFP.mcntFPcolFColor(F中止) = System.Drawing.Color.Red

        CntFP.mcntFPintF_FUNC(F実行) = True
        CntFP.mcntFPstrL_NAME(F実行) = "F12"
        CntFP.mcntFPstrB_NAME(F実行) = "実行"
        CntFP.mcntFPcolBColor(F実行) = System.Drawing.Color.WhiteSmoke
        CntFP.mcntFPcolFColor(F実行) = System.Drawing.Color.DarkGreen
        
        'ファンクションキーをバッファへ（カスタマイズした場合の元設定へ戻す時のため）
        For i As Integer = 1 To 24
            Fkey(i) = CntFP.mcntFPintF_FUNC(i)
        Next i

        ' Page 1 is drawn from the flags, labels and colours set above, so this call must follow
        ' them.
        CntFP.cntsubFP_Disp(1)

        Call sub処理開始()

    End Sub

    Private Sub FrmMT1005_設定_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'ファンクション　キー==================================
        If e.KeyCode >= System.Windows.Forms.Keys.F1 And e.KeyCode <= System.Windows.Forms.Keys.F12 Then
            ' Keys.F1 is 112 in Windows Forms, so subtracting 111 turns F1–F12 into 1–12. For
            ' example, F12 (123) gives 12, the F実行 slot.
            CntFP.cntFkey_Down_Chk(e.KeyCode - 111)  '1～12
        End If
    End Sub

    '**********ファンクションキー を押したときの処理
    Private Sub CntFP_cntFkey_Down(ByVal e As Integer) Handles CntFP.cntFkey_Down

        ' The value is the slot number from cntFkey_Down_Chk; F終了 (1) closes the form.
        Select Case e
            Case F終了
                Me.Close()
            Case F中止

            Case F実行

        End Select

    End Sub

    '処理開始
    Private Sub sub処理開始()

        'パスワード入力
        Call gobjPassWord.ShowDialog()

        ' The form stays open only when the number entered in the dialog equals the configured
        ' super password. Otherwise a message is shown and the form closes from inside Shown.
        If gobjPassWord.mintPassWord <> gintIniSuperPassWord Then
            MsgBox("パスワードが違います。処理を終了します。")
            Me.Close()
        End If
    End Sub
End Class
