' Central shared module for the MT1005 program. It holds layout constants, function-key numbers,
' item and check-group structures, and global settings, colours and helper objects that other code
' fills and reads. It also offers name lookups built on them. Most lookups search the shared
' DataTables by key with Rows.Find, so those tables must be loaded and given a primary key first.
' The JAN and Sname lookups instead set fields on the shared gobjSyohn or gobjSName object and
' call its check method. That leaves their last inputs on the object afterwards.
Option Strict Off
Option Explicit On
Module ModMT1005_Main
    Public gdtb売上履歴 As DataTable
    ''' <summary>
    ''' Horizontal start and end bounds plus default size for the calendar. These are compile-time
    ''' constants, so changing one changes every caller that places the calendar with it.
    ''' </summary>
    Public Const C_CalendarX_From As Integer = 535           '月テー  カレンダーの横開始位置
    Public Const C_CalendarX_To As Integer = 768            '    カレンダーの横終了位置
    Public Const C_CalendarWidth As Integer = 136               '    カレンダーの横大きさ（初期値）
    Public Const C_CalendarHeight As Integer = 145              '    カレンダーの縦大きさ（初期値）
    ''' <summary>
    ''' Horizontal bounds and default size for combo boxes. C_ComboBoxWidth_Org (20) differs from
    ''' C_ComboBoxWidth (146), so callers must pick the one they mean.
    ''' </summary>
    Public Const C_ComboBoxX_From As Integer = 333           'コンボボックスの横開始位置
    Public Const C_ComboBoxX_To As Integer = 568            'コンボボックスの横終了位置

    Public Const C_ComboBoxWidth As Integer = 146           'コンボボックスの横始期値）
    Public Const C_ComboBoxWidth_Org As Integer = 20
    Public Const C_ComboBoxHeight As Integer = 20          '        〃     の縦大きさ（初期値）

    ''' <summary>
    ''' Function numbers for the output-style screen set, running from 1 to 8.
    ''' </summary>
    Public Const F終了 As Integer = 1
    Public Const F中止 As Integer = 3
    Public Const F表示 As Integer = 5
    Public Const F即印字 As Integer = 6
    Public Const FＰＤＦ As Integer = 7
    Public Const FＣＳＶ As Integer = 8

    ''' <summary>
    ''' Second numbering set for maintenance screens. Its values 5 to 8 overlap the first set (F表示
    ''' and Fフリー are both 5), so a number only has meaning together with the set the screen uses.
    ''' </summary>
    Public Const Fフリー As Integer = 5
    Public Const F新規 As Integer = 6
    Public Const F変更 As Integer = 7
    Public Const F削除 As Integer = 8
    Public Const F出力 As Integer = 9
    Public Const F実績 As Integer = 10
    Public Const F検索 As Integer = 11
    Public Const F実行 As Integer = 12
    Public Const F担当 As Integer = 13
    Public Const F設定 As Integer = 17

    ''' <summary>
    ''' Shares the value 9 with F出力, so a screen cannot act on both through a single number.
    ''' </summary>
    Public Const Fカナ検索 As Integer = 9                         '標準８→９へ変更 98・99 F4固定

    ''' <summary>
    ''' Sub codes are consecutive from 90, so 自由区分n equals 90 plus n. For example, C_SUB_自由区分3 is
    ''' 93.
    ''' </summary>
    Public Const C_SUB_地区 As Integer = 90
    Public Const C_SUB_自由区分1 As Integer = 91
    Public Const C_SUB_自由区分2 As Integer = 92
    Public Const C_SUB_自由区分3 As Integer = 93
    Public Const C_SUB_自由区分4 As Integer = 94
    Public Const C_SUB_自由区分5 As Integer = 95
    Public Const C_SUB_自由区分6 As Integer = 96

  
    ''' <summary>
    ''' Search result fields for the selected retailer, a code and a name, kept globally so another
    ''' form can read them after a search.
    ''' </summary>
    Public glngKyaku As Long        '検索小売店コード
    Public gstrKyakuNm As String    '検索小売店名


    ''' <summary>
    ''' Read once, when the array declarations below are initialised, as their upper bound.
    ''' gudt項目Data and gcntTextBox therefore hold 83 entries (0 to 82). Reassigning this field later
    ''' does not resize them.
    ''' </summary>
    Public gintMax項目 As Integer = 82
    ''' <summary>
    ''' Twenty-five flags, indices 0 to 24, which cover every function constant above (highest is
    ''' 17).
    ''' </summary>
    Public gFkey(24) As Boolean

    ''' <summary>
    ''' Holds up to 30 header captions for one report. gudt帳票ヘッダー項目Data(4) keeps five such sets,
    ''' indices 0 to 4.
    ''' </summary>
    Public Structure 帳票ヘッダー項目
        Public mstrHeaderNm1 As String
        Public mstrHeaderNm2 As String
        Public mstrHeaderNm3 As String
        Public mstrHeaderNm4 As String
        Public mstrHeaderNm5 As String
        Public mstrHeaderNm6 As String
        Public mstrHeaderNm7 As String
        Public mstrHeaderNm8 As String
        Public mstrHeaderNm9 As String
        Public mstrHeaderNm10 As String
        Public mstrHeaderNm11 As String
        Public mstrHeaderNm12 As String
        Public mstrHeaderNm13 As String
        Public mstrHeaderNm14 As String
        Public mstrHeaderNm15 As String
        Public mstrHeaderNm16 As String
        Public mstrHeaderNm17 As String
        Public mstrHeaderNm18 As String
        Public mstrHeaderNm19 As String
        Public mstrHeaderNm20 As String
        Public mstrHeaderNm21 As String
        Public mstrHeaderNm22 As String
        Public mstrHeaderNm23 As String
        Public mstrHeaderNm24 As String
        Public mstrHeaderNm25 As String
        Public mstrHeaderNm26 As String
        Public mstrHeaderNm27 As String
        Public mstrHeaderNm28 As String
        Public mstrHeaderNm29 As String
        Public mstrHeaderNm30 As String
    End Structure

    ''' <summary>
    ''' Describes one input item of the screen: its name, control kind, position, tab and order
    ''' settings, note text, initial From/To values and memos. One entry per slot of gudt項目Data.
    ''' </summary>
    Public Structure 項目
        Public mstrName As String
        Public mintFlag As Integer      '０：Text 1:Combo
        Public mintKey As Integer       '１に変わって検索状態状態
        Public mintPosX As Integer
        Public mintPosY As Integer
        Public mintIndex As Integer
        Public mintTabStop As Integer
        Public mintHome As Integer
        Public mintOrder As Integer
        Public mintNoteFlag As Integer
        Public mstrNoteContents As String
        Public mintToTxtFlag As Integer
        Public mlngInitFrom As Long
        Public mlngInitTo As Long
        Public mintNnsMaxByte As Integer
        Public mintCopyFlag As Integer
        Public mstrMemo1 As String
        Public mstrMemo2 As String     '項目のパラメータにする。
    End Structure

    '--- command
    Public Structure Command項目
        Public mstrConnand As String
    End Structure
    '--- 帳票ヘッダー項目
    Public gudt帳票ヘッダー項目Data(4) As 帳票ヘッダー項目
    '--- チェックボックス項目
    Public Structure チェックボックス項目
        ''' <summary>
        ''' The same structure serves both checkbox groups and radio groups (see gudtラジオボックス項目Data).
        ''' It holds the group box's name, location and size, then six repeated blocks. Each block
        ''' has a Boolean flag, X/Y position, caption and checked state.
        ''' </summary>
        Public mintFlag As Integer
        Public mstrGbxNm As String
        Public mintLocationX As Integer
        Public mintLocationY As Integer
        Public mintSizeWidth As Integer
        Public mintSizeHeight As Integer

        Public mblnchkNm1Flag As Boolean
        Public mintchkNm1_X As Integer
        Public mintchkNm1_Y As Integer
        Public mstrchkNm1 As String
        Public mblnchkNm1_Chk As Boolean

        Public mblnchkNm2Flag As Boolean
        Public mintchkNm2_X As Integer
        Public mintchkNm2_Y As Integer
        Public mstrchkNm2 As String
        Public mblnchkNm2_Chk As Boolean

        Public mblnchkNm3Flag As Boolean
        Public mintchkNm3_X As Integer
        Public mintchkNm3_Y As Integer
        Public mstrchkNm3 As String
        Public mblnchkNm3_Chk As Boolean

        Public mblnchkNm4Flag As Boolean
        Public mintchkNm4_X As Integer
        Public mintchkNm4_Y As Integer
        Public mstrchkNm4 As String
        Public mblnchkNm4_Chk As Boolean

        Public mblnchkNm5Flag As Boolean
        Public mintchkNm5_X As Integer
        Public mintchkNm5_Y As Integer
        Public mstrchkNm5 As String
        Public mblnchkNm5_Chk As Boolean

        Public mblnchkNm6Flag As Boolean
        Public mintchkNm6_X As Integer
        Public mintchkNm6_Y As Integer
        Public mstrchkNm6 As String
        Public mblnchkNm6_Chk As Boolean
    End Structure
    ''' <summary>
    ''' Six command entries (0 to 5), three checkbox groups (0 to 2) and four radio groups (0 to 3),
    ''' all starting with default field values.
    ''' </summary>
    Public gudtCommandData(5) As Command項目
    Public gudtチェックボックス項目Data(2) As チェックボックス項目
    Public gudtラジオボックス項目Data(3) As チェックボックス項目

    Public gudt項目Data(gintMax項目) As 項目

    ''' <summary>
    ''' Slots start as Nothing. Each must be assigned a TextBox before it is used, or member access
    ''' throws NullReferenceException.
    ''' </summary>
    Public gcntTextBox(gintMax項目) As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Program name, an empty version string and the program ID, held as ordinary fields rather
    ''' than constants, so other code can overwrite them.
    ''' </summary>
    Public gstrName As String = "NNS_MATE"
    Public gstrVER As String = ""
    Public gstrPGMID As String = "MT1005"

    Public gstrIni名称 As String
    Public gintIni会社 As Integer
    Public gintIni店舗 As Integer
    Public gintIni端末 As Integer
    Public gstrIni端末名称 As String
    Public glngIni担当者 As Long
    Public gintInt複数起動 As Integer
    Public gstrIniオラクル As String
    Public gstrIniCSV_READ_PATH As String       'Ini    一般用
    Public gstrIniCSV_READ_PATHLast As String   'Ini    一般用
    Public gintIniCSV_READ_Last As Integer      'Ini    一般用
    Public gstrIniCSV_WRITE_PATH As String      'Ini    一般用
    Public gstrIniCSV_WRITE_PATHLast As String  'Ini    一般用
    Public gintIniCSV_WRITE_Last As Integer      'Ini    一般用
    Public gstrIniEXCEL_PATH As String          'Ini    CrmでCSV入力後の取込み専用
    Public gstrIniPDF_PATH As String            'Ini    PDt保存場所
    Public gstrIniLOG_PATH As String            'Ini    LOG保存場所
    Public gstrIniLOG As String                 'Ini    LOG 1:ON 0:OFF    
    Public gintIni端末Level As Integer          'Ini    端末Level
    Public gintIni担当Level As Integer          'Ini    担当Level以上
    Public gintIniメンテMode As Integer         'Ini      担当メンテ（0:OFF 1:ON)
    Public gblnIni実行chk As Boolean          'Ini 起動時の自動実行有無

    ''' <summary>
    ''' Plain Integer fields with no initialiser, so they read 0 until other code assigns them.
    ''' </summary>
    Public gintIniSuperPassWord As Integer          '店舗運営より「密」にアクセス可
    Public gintIniPrintNo As Integer                      '帳票用　プリントNO
    Public gintIni検索 As Integer
    Public gintIni処理店舗 As Integer
    Public gstrIniプリンター As String
    Public gintIni週開始曜日 As Integer   'Ini    週機能用　集計開始曜日

    Public gint期首 As Integer           'Ini
    Public gint締日 As Integer

    Public gintColor_Select As Integer       'Excel処理、 色に関する選択
    Public gintSize_Select As Integer        'Excel処理、 Size,Pieceに関する選択
    Public gintMeisai_Disp As Integer        '一覧に締め月、小計の表示
    Public gblnChk_Cancel As Boolean

    Public gstrAPL_PATH As String            'Ｇ実行パス
    Public gconCONTROL As Object             'コントロールセット
    Public gblnERR_On As Boolean

    Public gintKYAKU_Lable_CD As Integer    '小売店ラベル返却コード値
    Public gintUriage_Date As Integer       '0:未選択、1:出庫日付、２：登録日付

    Public gintSTART_Date As Integer    'STARTバーの発生日付
    Public gintSTART_Time As Integer    'STARTバーの発生日付

    Public gintPrintType As Integer
    Public gHeaderTitle As String
    Public gintRbnFlag As Integer
    Public gstrPrinterNm As String
    Public gHandle As IntPtr

    Public Structure 実績Date
        Public intSDate As Integer
        Public intEDate As Integer
        Public intSDate_Z As Integer
        Public intEDate_Z As Integer
    End Structure

    'チェックボックス　or ラジオボック有無チェック
    Public gblnFromTo As Boolean

    ''' <summary>
    ''' The connection object is only constructed here, not opened. It and the helper objects below
    ''' are created once when the module initialises and are then shared by every caller.
    ''' </summary>
    Public gcnnMate As New System.Data.OracleClient.OracleConnection
    Public gobjSystm As New clsSYSTM.mclsSYSTM
    Public gobjCommDB As New clsCommDB.mclsCommDB
    Public gobjTenpo As New clsTENPO.mclsTENPO
    Public gobjTanto As New clsTANTO.mclsTANTO
    Public gobjBumon As New clsBUMON.mclsBUMON
    Public gobjSName As New clsSNAME.mclsSNAME
    Public gobjKmf As New clsKMF.mclsKMF
    Public gobjSyohn As New clsSYOHN.mclsSYOHN
    Public gobjMaker As New clsMAKER.mclsMAKER

    Public gobjPassWord As New cls共通.mFrmPassWord
    ''' <summary>
    ''' g日付管理 further down is a second, separate instance of the same type, so the two are not the
    ''' same object.
    ''' </summary>
    Public gobj日付管理 As New cls共通.mCls日付管理
    Public gFrmモニタ As New Frmモニター明細.mFrmモニター明細
    Public gFrm集計合計 As New Frm集計合計.mFrm集計合計
    Public gFrm買掛売掛明細 As New Frm買掛売掛明細.mFrm買掛売掛明細
    Public gobj顧客JAN As New cls共通.mClsＪＡＮ管理
    Public gFrm顧客検索 As New Frm顧客検索.mFrm顧客検索
    Public g日付管理 As New cls共通.mCls日付管理

    ''' <summary>
    ''' Colours come in pairs per function: F for foreground, B for the button background. Each pair
    ''' lines up with a function constant above.
    ''' </summary>
    Public gColF終了 As System.Drawing.Color = Color.Black              '取消F時　　　　前景色読替
    Public gColB終了 As System.Drawing.Color = Color.LightCoral              '取消F時     変更ﾎﾞﾀﾝ色読替     
    Public gColF中止 As System.Drawing.Color = Color.Red              '中止F時　　　　前景色読替
    Public gColB中止 As System.Drawing.Color = Color.LightPink              '中止F時       変更ﾎﾞﾀﾝ色読替
    Public gColF表示 As System.Drawing.Color = Color.FromArgb(40, 255, 40)             '表示F時　　　　前景色読替
    Public gColB表示 As System.Drawing.Color = Color.FromArgb(190, 255, 190)             '表示F時       変更ﾎﾞﾀﾝ色読替
    Public gColF即印字 As System.Drawing.Color = Color.FromArgb(255, 130, 0)             '即印字F時　　　　　前景色読替
    Public gColB即印字 As System.Drawing.Color = Color.FromArgb(255, 255, 190)             '即印字F時     変更ﾎﾞﾀﾝ色読替
    Public gColFＰＤＦ As System.Drawing.Color = Color.FromArgb(255, 0, 130)             'ＰＤＦF時　　　　　前景色読替
    Public gColBＰＤＦ As System.Drawing.Color = Color.FromArgb(255, 190, 255)             'ＰＤＦF時    変更ﾎﾞﾀﾝ色読替
    Public gColFＣＳＶ As System.Drawing.Color = Color.FromArgb(0, 130, 255)             'CSV F時　　　　　前景色読替
    Public gColBＣＳＶ As System.Drawing.Color = Color.FromArgb(190, 255, 255)               'CSV F時    変更ﾎﾞﾀﾝ色読替
    Public gColF実績 As System.Drawing.Color = Color.DarkGreen              '実績F時　　　　　前景色読替
    Public gColB実績 As System.Drawing.Color = Color.LightGreen              '実績F時    変更ﾎﾞﾀﾝ色読替
    Public gColF実行 As System.Drawing.Color = Color.Black              '印字F時　　　　前景色読替
    Public gColB実行 As System.Drawing.Color = Color.White              '印字F時     変更ﾎﾞﾀﾝ色読替
    Public gColF担当者 As System.Drawing.Color = Color.Black              '担当者F時　　　　前景色読替
    Public gColB担当者 As System.Drawing.Color = Color.LightGray              '担当者F時       変更ﾎﾞﾀﾝ色読替
    Public gColF設定 As System.Drawing.Color = Color.Black              '設定F時　　　　前景色読替
    Public gColB設定 As System.Drawing.Color = Color.LightGray              '設定F時       変更ﾎﾞﾀﾝ色読替

    Public gColﾗﾍﾞﾙ背景色_A As System.Drawing.Color = Color.LightGreen
    Public gColﾗﾍﾞﾙ背景色 As System.Drawing.Color = Color.LightBlue
    Public gColDgvﾗﾍﾞﾙ背景色 As System.Drawing.Color = Color.Blue
    Public gColﾃｷｽﾄ背景色 As System.Drawing.Color = System.Drawing.SystemColors.Window
    Public gColﾃﾞｰﾀ背景色 As System.Drawing.Color = Color.Transparent
    Public gCol奇数行背景色 As System.Drawing.Color = System.Drawing.Color.PaleGreen
    Public gcntFP As New cntFkeyPanel.cntFkeyPanel
    ''' <summary>
    ''' Created empty. The name lookups below call Rows.Find, which throws
    ''' MissingPrimaryKeyException unless a primary key has been set on the table after loading.
    ''' </summary>
    Public gdtbTenpo As New System.Data.DataTable
    Public gdtbTanto As New System.Data.DataTable
    Public gdtbDKubn As New System.Data.DataTable
    Public gdtbBumon As New System.Data.DataTable
    Public gdtbMaker As New System.Data.DataTable
    Public gdtbColor As New System.Data.DataTable
    Public gdtbSize As New System.Data.DataTable
    Public gstrFreeCodeName(5) As String
    ''' <summary>
    ''' Parameter arrays for the monitor detail form, sized 26, 61 and 61 entries by their upper
    ''' bounds.
    ''' </summary>
    Public gPara基本(25) As Frmモニター明細.mFrmモニター明細.基本項目
    Public gPara取得M(60) As Frmモニター明細.mFrmモニター明細.取得項目
    Public gPara取得T(60) As Frmモニター明細.mFrmモニター明細.取得項目
    ''' <summary>
    ''' Thirteen entries, indices 0 to 12, each holding a start and end date plus a matching _Z
    ''' pair.
    ''' </summary>
    Public 実績日付(12) As 実績Date


#Region "名称　Get関連"
    ''' <summary>
    ''' Finds the row whose key equals intCD in gdtbTenpo and returns its NM column as text. A
    ''' missing code returns "". For example, code 3 not present gives "".
    ''' </summary>
    Public Function FncTENPO_NM_GET(ByVal intCD As Integer) As String
        Dim strNM As String = ""
        Dim key(0) As Object, drCHK As DataRow
        key(0) = intCD
        drCHK = gdtbTenpo.Rows.Find(key)
        If drCHK Is Nothing Then Return strNM
        strNM = drCHK("NM").ToString
        Return strNM

    End Function
    ''' <summary>
    ''' Same pattern as the store lookup, on gdtbTanto with a Long code. A missing row gives "".
    ''' </summary>
    Public Function FncTANTO_NM_GET(ByVal lngCD As Long) As String
        Dim strNM As String = ""
        Dim key(0) As Object, drCHK As DataRow
        key(0) = lngCD
        drCHK = gdtbTanto.Rows.Find(key)
        If drCHK Is Nothing Then Return strNM
        strNM = drCHK("NM").ToString
        Return strNM
    End Function

    ''' <summary>
    ''' Same pattern on gdtbMaker. An unknown maker code yields an empty name.
    ''' </summary>
    Public Function FncMAKER_NM_GET(ByVal intCD As Integer) As String
        Dim strNM As String = ""
        Dim key(0) As Object, drCHK As DataRow
        key(0) = intCD
        drCHK = gdtbMaker.Rows.Find(key)
        If drCHK Is Nothing Then Return strNM
        strNM = drCHK("NM").ToString
        Return strNM
    End Function

    ''' <summary>
    ''' Chooses the cached table by intMain: 6 searches gdtbSize and 8 searches gdtbColor. Any other
    ''' main code leaves drCHK Nothing and returns "". For example, (8, 12) looks up 12 in
    ''' gdtbColor.
    ''' </summary>
    Public Function FncSNAME_NM_GET(ByVal intMain As Integer, ByVal intSUB As Integer) As String
        Dim strNM As String = ""
        Dim key(0) As Object, drCHK As DataRow
        drCHK = Nothing
        ' A sub code of 0 returns "" at once, without touching either table.
        If intSUB = 0 Then Return strNM

        key(0) = intSUB
        Select Case intMain
            Case 6
                drCHK = gdtbSize.Rows.Find(key)
            Case 8
                drCHK = gdtbColor.Rows.Find(key)
        End Select

        If drCHK Is Nothing Then Return strNM
        strNM = drCHK("NM").ToString

        Return strNM
    End Function

    ''' <summary>
    ''' Same keyed lookup on gdtbBumon, returning "" when the department code is absent.
    ''' </summary>
    Public Function FncBUMON_NM_GET(ByVal intCD As Integer) As String
        Dim strNM As String = ""
        Dim key(0) As Object, drCHK As DataRow
        key(0) = intCD
        drCHK = gdtbBumon.Rows.Find(key)
        If drCHK Is Nothing Then Return strNM
        strNM = drCHK("NM").ToString
        Return strNM
    End Function

    ''' <summary>
    ''' Queries the shared gobjSyohn object rather than a cached table, so calls are not
    ''' independent: the object keeps the last company, store and code set here.
    ''' </summary>
    Public Function FncJAN_NM_GET(ByVal intTenpo As Integer, ByVal lngCD As Long) As String
        Dim strNm As String = ""                 '商品コード取得作業
        With gobjSyohn
            .mintKaisya = gintIni会社
            .mintTenpo = intTenpo
            .mlngCd = lngCD
            If .fncSyohn_Check = True Then
                strNm = .mstrSyohn_Name
            Else
                ' Fallback when the store-specific check fails. It retries with store 0, so a
                ' product found only under store 0 still gets a name. For example, store 5 with no
                ' hit leads to a second check under store 0. When both checks fail the result
                ' stays "".
                .mintTenpo = 0
                If .fncSyohn_Check = True Then
                    strNm = .mstrSyohn_Name
                End If
            End If
        End With
        Return strNm
    End Function

    ''' <summary>
    ''' Unlike FncSNAME_NM_GET, this accepts any main code because it asks gobjSName on every call
    ''' instead of the size and colour tables. A sub code of 0 skips the query and returns "".
    ''' </summary>
    Public Function FncSname_Nm_Get1(ByVal intmain As Integer, ByVal intSub As Integer) As String
        Dim strName As String = ""
        If intSub <> 0 Then
            With gobjSName
                .mintKaisya = gintIni会社
                .mintMain = intmain
                .mlngSub = intSub
                If .fncSname_Check = True Then
                    strName = .mstrSname_Name
                End If
            End With
        End If
        Return strName
    End Function


#End Region

End Module
