' Declares the controls and state of a form built from pairs of caption and value labels plus a
' cntFkeyPanel86 panel, along with the constant F戻る, integer and long fields, and four fixed-size
' arrays of Frm集計合計.mFrm集計合計 structures. The constructor creates the controls through
' InitializeComponent, and Dispose releases the components container before the base form disposes
' itself.
Imports ActiveReports

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMT1005_実績
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each caption label such as lbl累計点数 has a matching ...Value label, and Friend WithEvents lets
    ''' other code in the assembly set their text and handle their events.
    ''' </summary>
    Friend WithEvents lbl累計点数Value As System.Windows.Forms.Label
    Friend WithEvents lbl累計買上額Value As System.Windows.Forms.Label
    Friend WithEvents lbl累計点数 As System.Windows.Forms.Label
    Friend WithEvents lbl累計買上額 As System.Windows.Forms.Label
    Friend WithEvents lbl最終日データ As System.Windows.Forms.Label
    Friend WithEvents lbl売掛情報 As System.Windows.Forms.Label
    Friend WithEvents lbl最終買上日 As System.Windows.Forms.Label
    Friend WithEvents lbl最終買上額 As System.Windows.Forms.Label
    Friend WithEvents lbl最終買上額Value As System.Windows.Forms.Label
    Friend WithEvents lbl最終買上日Value As System.Windows.Forms.Label
    Friend WithEvents lbl売掛残高Value As System.Windows.Forms.Label
    Friend WithEvents lbl売掛残高 As System.Windows.Forms.Label
    Friend WithEvents lbl過去ポイント As System.Windows.Forms.Label
    Friend WithEvents lbl過去ポイントValue As System.Windows.Forms.Label
    Friend WithEvents lbl現在ポイントValue As System.Windows.Forms.Label
    Friend WithEvents lbl現在ポイント As System.Windows.Forms.Label
    Friend WithEvents lbl累計ポイントValue As System.Windows.Forms.Label
    Friend WithEvents lbl累計ポイント As System.Windows.Forms.Label
    Friend WithEvents CntFP86 As cntFkeyPanel86.cntFkeyPanel86

    ''' <summary>Fキー用定数(戻る)</summary>
    Private Const F戻る As Integer = 1

    ''' <summary>データ年月</summary>
    Private intDate As Integer
    ''' <summary>最終買上年月</summary>
    Private intLastDate As Integer
    ''' <summary>累計ポイント</summary>
    Private intLastPoint As Integer
    ''' <summary>データコード</summary>
    Private lngCd As Long

    ''' <summary>Ｆキーの表示位置(TOP)</summary>
    Dim intTop As Integer
    ''' <summary>Ｆキーの表示位置(Left)</summary>
    Dim intLeft As Integer

    '**************************************************
    '*  基本項目
    '**************************************************
    Private gPara基本G(20) As Frm集計合計.mFrm集計合計.基本項目

    '**************************************************
    '*  取得項目
    '**************************************************
    Private gPara取得G(50) As Frm集計合計.mFrm集計合計.取得項目

    '**************************************************
    '*  明細項目
    '**************************************************
    Private gPara明細G(30) As Frm集計合計.mFrm集計合計.明細項目

    '**************************************************
    '*  ソート項目
    '**************************************************
    Private gParaSortG(5) As Frm集計合計.mFrm集計合計.ソート項目

    ''' <summary>
    ''' InitializeComponent must run first so that every WithEvents control exists before any other
    ''' code uses it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container can be Nothing, so it is disposed only when present, and only
        ' on an explicit dispose rather than from the finalizer.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs in every case, so the form's handle and child controls are released
        ' even when components was Nothing.
        MyBase.Dispose(disposing)
    End Sub

End Class
