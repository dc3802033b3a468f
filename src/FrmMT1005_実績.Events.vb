' Shows a customer's results in a dialog whose function-key bar has a single F1 close button. The
' caller sets the write-only properties before showing it: 表示位置 fixes the position that Load
' applies, and the other values go into fields the result subs read. On Shown, the key bar is set
' up first, then the results are defined, reset and fetched in that order.
Partial Public Class FrmMT1005_実績
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 基準日から過去月数
    ''' </summary>
    Public WriteOnly Property 基準日() As Integer
        Set(ByVal Value As Integer)
            intDate = Value
        End Set
    End Property

    ''' <summary>
    ''' 顧客番号
    ''' </summary>
    Public WriteOnly Property 顧客番号() As Long
        Set(ByVal Value As Long)
            lngCd = Value
        End Set
    End Property

    Public WriteOnly Property 表示位置() As mFrmMT1005
        Set(ByVal value As mFrmMT1005)
            ' Centres this form over the caller; for example, caller Top 100 and Height 600 with
            ' this Height 400 gives 100 + (200 \ 2) = 200. It uses this form's current size, so
            ' set it before showing.
            intTop = value.Top + ((value.Height - Me.Height) \ 2)
            intLeft = value.Left + ((value.Width - Me.Width) \ 2)
        End Set
    End Property

    ''' <summary>
    ''' 最終売上日
    ''' </summary>
    Public WriteOnly Property 最終売上日() As Integer
        Set(ByVal value As Integer)
            intLastDate = value
        End Set
    End Property

    ''' <summary>
    ''' 最終ポイント
    ''' </summary>
    Public WriteOnly Property 最終ポイント() As Integer
        Set(ByVal value As Integer)
            intLastPoint = value
        End Set
    End Property

    Private Sub FrmMT1005_実績_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.ShiftKey Then
            ' Holding Shift switches the key bar to display 2, and KeyUp restores display 1.
            CntFP86.cntsubFP_Disp(2)
        End If
        If e.KeyCode >= System.Windows.Forms.Keys.F1 And e.KeyCode <= System.Windows.Forms.Keys.F24 Then
            Me.CntFP86.Focus()
            ' Keys.F1 is 112, so F1 maps to key 1 and F24 to key 24.
            Me.CntFP86.cntFkey_Down_Chk(CInt(e.KeyCode) - 111)
        End If
    End Sub
    Private Sub CntFP86_cntFkey_Down(ByVal e As Integer) Handles CntFP86.cntFkey_Down
        If e = F戻る Then
            Me.Close()
        End If
        e = 0
    End Sub
    Private Sub FrmMT1005_実績_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = System.Windows.Forms.Keys.ShiftKey Then ' SHIFT
            CntFP86.cntsubFP_Disp(1)
        End If
        e.Handled = True
    End Sub

    Private Sub FrmMT1005_実績_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Top = intTop
        Me.Left = intLeft
    End Sub

    Private Sub FrmMT1005_実績_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' Reset the key bar before filling in its per-key arrays.
        Me.CntFP86.mcntFP_Init()

        Me.CntFP86.mcntFPintF_FUNC(0) = True                         'ＳＴ
        Me.CntFP86.mcntFPintF_FUNC(F戻る) = True      'Ｆ1
        Me.CntFP86.mcntFPstrL_NAME(F戻る) = "F1"      '終了
        Me.CntFP86.mcntFPstrB_NAME(F戻る) = "終了" '終了
        Me.CntFP86.mcntFPcolBColor(F戻る) = Color.LightCoral '終了
        Me.CntFP86.mcntFPcolFColor(F戻る) = Color.Black '終了
        ' Draw the bar in its normal display so the close key appears before the results load.
        CntFP86.cntsubFP_Disp(1)
        Call sub実績項目定義()
        Call sub実績初期化()
        Call sub実績取得()

    End Sub
End Class
