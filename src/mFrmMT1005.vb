' Declares the designer-generated part of a Windows Forms window, with the labels and the
' card-number text box it shows, its entry point and its disposal. Main runs the form as the
' application's main window, and Dispose releases the form's component container before the base
' form cleans up. Shared fields hold a database-open flag, the path and data of an XML screen
' definition, and a current text box and tag. Integer constants number the function keys, the
' screen items, the check boxes, the radio buttons, the headers and the layout gaps.
Imports System.Drawing.Printing
Imports System.Text
Imports System.Xml.Serialization
Imports System.Runtime.InteropServices.Marshal
Imports System.ComponentModel
Imports System.Drawing.Color
Imports System.Math
Imports NnsTextBox
Imports ActiveReports
Imports ActiveReports.Export
Imports clsCommDB
Imports System.Data.OracleClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class mFrmMT1005
    Inherits System.Windows.Forms.Form

#Region " コンポーネント デザイナによって生成されたコード "

    'メモ: 以下の手続きは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Friend WithEvents grpグループ3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' With WithEvents, any method whose Handles clause names one of these fields receives that
    ''' control's events, and Friend lets other code in the same assembly reach the controls.
    ''' </summary>
    Friend WithEvents lbl備考Value As System.Windows.Forms.Label
    Friend WithEvents lbl備考 As System.Windows.Forms.Label
    Friend WithEvents lbl携帯番号Value As System.Windows.Forms.Label
    Friend WithEvents lbl携帯番号 As System.Windows.Forms.Label
    Friend WithEvents lblメールValue As System.Windows.Forms.Label
    Friend WithEvents lblメール As System.Windows.Forms.Label
    Friend WithEvents lbl性別 As System.Windows.Forms.Label
    Friend WithEvents lbl性別Value As System.Windows.Forms.Label
    Friend WithEvents lblポイントValue As System.Windows.Forms.Label
    Friend WithEvents lblポイント As System.Windows.Forms.Label
    Friend WithEvents txtカード番号 As NnsTextBox.NnsTextBox
    Friend WithEvents lblカード番号 As System.Windows.Forms.Label

    'フォーム は コンポーネント デザイナで必要です。
    Private components As System.ComponentModel.IContainer
#End Region

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for COM-based features such as the
    ''' clipboard, drag and drop and common dialogs.
    ''' </summary>
    <System.STAThread()>
    Public Shared Sub Main()
        ' Application.Run shows the new form and runs its message loop, blocking until the form
        ' closes; then Main returns and the process can exit.
        Application.Run(New mFrmMT1005())
    End Sub

    'フォーム が Dispose されるときの Dispose 処理。  
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, not when the finalizer runs; only
        ' then is it valid to touch other managed objects.
        If disposing Then
            ' components stays Nothing when no component was added to the container, so the check
            ' avoids a null reference.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs whether or not disposing is True, so the base form always releases
        ' its own resources.
        MyBase.Dispose(disposing)
    End Sub

    Private mblnDBOpen As Boolean
    Dim mstrXml画面定義_File As String
    ''' <summary>
    ''' Being Public, the screen definition data can be read and replaced by other classes, not only
    ''' by this form.
    ''' </summary>
    Public mXml画面定義 As XmlData
    '検索件数用
    '*****変数
    Dim mTxtBox As NnsTextBox.NnsTextBox
    Dim mintTag As Integer
    '履歴一覧用
    Dim mstrCommand As String
#Region "定数定義--------------------------------------------------------------------------------------------------------------------------"
    ''' <summary>
    ''' Function key numbers are not consecutive (1, 3, 5 to 8, 12, 13, 17), so they cannot be
    ''' walked as a range.
    ''' </summary>
    Private Const C_F終了 As Integer = 1
    Private Const C_F中止 As Integer = 3
    Private Const C_F印刷 As Integer = 5
    Private Const C_F即印刷 As Integer = 6
    Private Const C_FＰＤＦ As Integer = 7
    Private Const C_FＣＳＶ As Integer = 8
    Private Const C_F実行 As Integer = 12
    Private Const C_F担当 As Integer = 13
    Private Const C_F設定 As Integer = 17
    ''' <summary>
    ''' Item numbers 1 to 82 each name one screen item. They reuse values from the
    ''' function key group (12 is both C_F実行 and C_郵便番号), so only compare a value with constants
    ''' from its own group.
    ''' </summary>
    Private Const C_顧客番号 As Integer = 1
    Private Const C_フリガナ As Integer = 2
    Private Const C_カナ検索 As Integer = 3
    Private Const C_期間 As Integer = 4
    Private Const C_グループ1 As Integer = 5
    Private Const C_顧客名 As Integer = 6
    Private Const C_生年月日 As Integer = 7
    Private Const C_年齢 As Integer = 8
    Private Const C_電話番号 As Integer = 9
    Private Const C_携帯番号 As Integer = 10
    Private Const C_住所 As Integer = 11
    Private Const C_郵便番号 As Integer = 12
    Private Const C_性別 As Integer = 13
    Private Const C_住所1 As Integer = 14
    Private Const C_住所2 As Integer = 15
    Private Const C_住所3 As Integer = 16
    Private Const C_メール As Integer = 17
    Private Const C_グループ2 As Integer = 18
    Private Const C_入会日付 As Integer = 19
    Private Const C_加入店舗 As Integer = 20
    Private Const C_担当者 As Integer = 21
    Private Const C_売掛 As Integer = 22
    Private Const C_締日 As Integer = 23
    Private Const C_履歴 As Integer = 24
    Private Const C_結婚 As Integer = 25
    Private Const C_職業 As Integer = 26
    Private Const C_ランク As Integer = 27
    Private Const C_DM発行 As Integer = 28
    Private Const C_自由区分1 As Integer = 29
    Private Const C_自由区分2 As Integer = 30
    Private Const C_自由区分3 As Integer = 31
    Private Const C_自由区分4 As Integer = 32
    Private Const C_自由区分5 As Integer = 33
    Private Const C_自由区分6 As Integer = 34
    Private Const C_グループ3 As Integer = 35
    Private Const C_備考 As Integer = 36
    Private Const C_買物履歴 As Integer = 37
    ''' <summary>
    ''' The fifteen free fields run from 38 to 52, so field n is 37 + n; for example, Field10 is 47.
    ''' </summary>
    Private Const C_Field01 As Integer = 38
    Private Const C_Field02 As Integer = 39
    Private Const C_Field03 As Integer = 40
    Private Const C_Field04 As Integer = 41
    Private Const C_Field05 As Integer = 42
    Private Const C_Field06 As Integer = 43
    Private Const C_Field07 As Integer = 44
    Private Const C_Field08 As Integer = 45
    Private Const C_Field09 As Integer = 46
    Private Const C_Field10 As Integer = 47
    Private Const C_Field11 As Integer = 48
    Private Const C_Field12 As Integer = 49
    Private Const C_Field13 As Integer = 50
    Private Const C_Field14 As Integer = 51
    Private Const C_Field15 As Integer = 52
    ''' <summary>
    ''' From 53 on, the item constants are Public and other classes can use them, while the earlier
    ''' ones are Private to this form.
    ''' </summary>
    Public Const C_本年見出し As Integer = 53
    Public Const C_前年見出し As Integer = 54
    ''' <summary>
    ''' The month items run from 55 to 66, so month m is C_月01 + m - 1; for example, month 7 gives
    ''' 61, which is C_月07.
    ''' </summary>
    Public Const C_月01 As Integer = 55
    Public Const C_月02 As Integer = 56
    Public Const C_月03 As Integer = 57
    Public Const C_月04 As Integer = 58
    Public Const C_月05 As Integer = 59
    Public Const C_月06 As Integer = 60
    Public Const C_月07 As Integer = 61
    Public Const C_月08 As Integer = 62
    Public Const C_月09 As Integer = 63
    Public Const C_月10 As Integer = 64
    Public Const C_月11 As Integer = 65
    Public Const C_月12 As Integer = 66
    Public Const C_当月買上額 As Integer = 67
    Public Const C_当月点数 As Integer = 68
    Public Const C_当期買上額 As Integer = 69
    Public Const C_当期点数 As Integer = 70
    Public Const C_累計買上額 As Integer = 71
    Public Const C_累計点数 As Integer = 72
    Public Const C_最終日Data As Integer = 73
    Public Const C_最終買上日 As Integer = 74
    Public Const C_最終買上額 As Integer = 75
    Public Const C_売掛情報 As Integer = 76
    Public Const C_売掛残高 As Integer = 77
    Public Const C_過去Point As Integer = 78
    Public Const C_現在Point As Integer = 79
    Public Const C_累計Point As Integer = 80
    Public Const C_ポイント As Integer = 81
    '76417 add start---------------------------------
    Public Const C_カード番号 As Integer = 82
    '76417 add end-----------------------------------


    Private Const C_チェック1 As Integer = 1
    ''' <summary>
    ''' Check box, radio button and header numbers each restart at 1 and overlap the item numbers,
    ''' so like the function keys they mean something only within their own group.
    ''' </summary>
    Private Const C_チェック2 As Integer = 2
    Private Const C_ラジオ1 As Integer = 1
    Private Const C_ラジオ2 As Integer = 2
    Private Const C_ラジオ3 As Integer = 3
    Private Const C_ヘッダー1 As Integer = 1
    Private Const C_ヘッダー2 As Integer = 2
    Private Const C_ヘッダー3 As Integer = 3
    Private Const C_ヘッダー4 As Integer = 4
    ''' <summary>
    ''' Both gaps are 1 and Public, so other classes can use the same horizontal and vertical
    ''' spacing.
    ''' </summary>
    Public Const C_Gap_X As Integer = 1
    Public Const C_Gap_Y As Integer = 1
#End Region
End Class
