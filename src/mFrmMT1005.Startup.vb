' Manages the form's life cycle: startup, screen setup and shutdown. Load sets the startup path,
' runs common start-up through gobjCommDB and opens or reuses the shared connection. It then gives
' that connection and gobjCommDB to every helper object and child form, and reads settings and
' company-level values. Shown wires text-box events, builds the header and function-key panels,
' resets the screen and waits for a positive staff code. FormClosed writes settings back, ends
' common processing and closes the connection only if Load opened it, so the mblnDBOpen flag set
' in Load decides what shutdown does.
Option Strict Off
Option Explicit On

Partial Public Class mFrmMT1005

    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' フォームのアンロード時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mFrmMT1005_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' INI ファイル書込
        gobjCommDB.Xml初期設定.Xml担当者 = Format(glngIni担当者, "#0")
        ' The staff code and staff level may have changed during the session, so they are saved on
        ' close; "#0" writes 12 as "12" and 0 as "0", never an empty string.
        gobjCommDB.Xml初期設定.Xml担当Level = Format(gintIni担当Level, "0")
        gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATHLast = gstrIniCSV_WRITE_PATHLast
        ' Common end processing runs while gobjCommDB and its connection still exist, before
        ' either is closed or released below.
        gobjCommDB.psb共通終了()

        ' mblnDBOpen is True only when Load opened the connection itself; a connection reused from
        ' gcnnMate is left open for whoever opened it.
        If mblnDBOpen = True Then
            gobjCommDB.mcnnMate.Close()
        End If

        ' These lines only drop the global references; nothing here disposes the objects.
        gobjCommDB = Nothing
        gobjTenpo = Nothing
        gobjTanto = Nothing
        gobjBumon = Nothing
        gobjSName = Nothing
        gobjKmf = Nothing
        gobjSyohn = Nothing
        gFrmモニタ = Nothing
        gFrm集計合計 = Nothing
        gFrm買掛売掛明細 = Nothing
        gobjMaker = Nothing
    End Sub
    ''' <summary>
    ''' フォームロード時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mFrmMT1005_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '起動ディレクトリ名取得
        gstrVER = "Ver " & Me.ProductVersion
        gstrAPL_PATH = Application.StartupPath

        ' The path must be set before pfc共通開始 runs, because that call is the next use of
        ' gobjCommDB.
        gobjCommDB.mstrPATH = gstrAPL_PATH

        '共通開始処理
        If Not gobjCommDB.pfc共通開始(Nothing) Then
            ' End stops the program at once, so FormClosed and its settings write-back do not run
            ' on this path.
            MsgBox("プログラム開始できませんでした。強制終了いたします。")
            End
        End If

        ' A closed global connection means this form must open its own; an open one is shared, and
        ' the flag records which case applied.
        If gcnnMate.State = ConnectionState.Closed Then
            'DB接続
            If Not gobjCommDB.pfcDBOpen() Then
                MsgBox("データベースに接続できませんでした。強制終了いたします。")
                End
            End If
            ' The newly opened connection is published to gcnnMate so later code can reuse it.
            gcnnMate = gobjCommDB.mcnnMate
            mblnDBOpen = True

        Else
            gobjCommDB.mcnnMate = gcnnMate
            mblnDBOpen = False

        End If

        ' This comes after the If so that gobjCommDB.mcnnMate is set in both branches; every
        ' helper object and child form then uses one connection.
        gobjSystm.mcnnMate = gobjCommDB.mcnnMate
        gobjTenpo.mcnnMate = gobjCommDB.mcnnMate
        gobjTanto.mcnnMate = gobjCommDB.mcnnMate
        gobjSName.mcnnMate = gobjCommDB.mcnnMate
        gobjBumon.mcnnMate = gobjCommDB.mcnnMate
        gobjKmf.mcnnMate = gobjCommDB.mcnnMate
        gobjSyohn.mcnnMate = gobjCommDB.mcnnMate
        gFrmモニタ.gcnnMate = gobjCommDB.mcnnMate
        gFrm集計合計.gcnnMate = gobjCommDB.mcnnMate
        gFrm買掛売掛明細.gcnnMate = gobjCommDB.mcnnMate
        gobjMaker.mcnnMate = gobjCommDB.mcnnMate

        ' The helpers and child forms also share this one gobjCommDB, so its settings and state
        ' are common to all of them.
        gobjSystm.mobjcommDB = gobjCommDB
        gobjTenpo.mobjcommDB = gobjCommDB
        gobjTanto.mobjcommDB = gobjCommDB
        gobjBumon.mobjcommDB = gobjCommDB
        gobjSName.mobjcommDB = gobjCommDB
        gobjKmf.mobjcommDB = gobjCommDB
        gobjSyohn.mobjcommDB = gobjCommDB
        gFrmモニタ.gobjCommDB = gobjCommDB
        gFrm集計合計.gobjCommDB = gobjCommDB
        gFrm買掛売掛明細.gobjCommDB = gobjCommDB
        gobjMaker.mobjcommDB = gobjCommDB

        'スタート日時
        gobjCommDB.pfcGetSysdate()
        ' pfcGetSysdate must run first; it fills mintSYSDATE and mintSYSDATE_Time, which are
        ' copied as the start stamp.
        gintSTART_Date = gobjCommDB.mintSYSDATE
        gintSTART_Time = gobjCommDB.mintSYSDATE_Time

        'INIファイルから取得
        gintIni会社 = CInt(gobjCommDB.Xml初期設定.Xml会社)
        gintIni店舗 = CInt(gobjCommDB.Xml初期設定.Xml店舗)
        gstrIni名称 = gobjCommDB.Xml初期設定.Xml名称
        gintIni端末 = CInt(gobjCommDB.Xml初期設定.Xml端末)
        gstrIni端末名称 = gobjCommDB.Xml初期設定.Xml端末名称
        ' CInt, CLng and CBool throw on an empty or non-numeric setting, so one bad entry stops
        ' Load at that line.
        glngIni担当者 = CLng(gobjCommDB.Xml初期設定.Xml担当者)
        gintInt複数起動 = CInt(gobjCommDB.Xml初期設定.Xml複数起動)
        gstrIniオラクル = gobjCommDB.Xml初期設定.Xmlオラクル

        gstrIniCSV_READ_PATH = gobjCommDB.Xml初期設定.XmlCSV_READ_PATH
        gstrIniCSV_READ_PATHLast = gobjCommDB.Xml初期設定.XmlCSV_READ_PATHLast
        gintIniCSV_READ_Last = CInt(gobjCommDB.Xml初期設定.XmlCSV_READ_Last)

        gstrIniCSV_WRITE_PATH = gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATH
        gstrIniCSV_WRITE_PATHLast = gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATHLast
        gintIniCSV_WRITE_Last = CInt(gobjCommDB.Xml初期設定.XmlCSV_WRITE_Last)

        gstrIniEXCEL_PATH = gobjCommDB.Xml初期設定.XmlEXCEL_PATH
        gstrIniPDF_PATH = gobjCommDB.Xml初期設定.XmlPDF_PATH

        gstrIniLOG_PATH = gobjCommDB.Xml初期設定.XmlLOG_PATH
        gstrIniLOG = gobjCommDB.Xml初期設定.XmlLOG


        gintIni端末Level = CInt(gobjCommDB.Xml初期設定.Xml端末Level)
        gintIni担当Level = CInt(gobjCommDB.Xml初期設定.Xml担当Level)
        gintIniメンテMode = CInt(gobjCommDB.Xml初期設定.XmlメンテMode)
        gblnIni実行chk = CBool(gobjCommDB.Xml初期設定.Xml実行チェック)
        gintIniSuperPassWord = CInt(gobjCommDB.Xml初期設定.XmlSuperPassWord)
        gintIniPrintNo = CInt(gobjCommDB.Xml初期設定.XmlPrintNo)
        gintIni検索 = CInt(gobjCommDB.Xml初期設定.Xml検索)

        gintIni処理店舗 = CInt(gobjCommDB.Xml初期設定.Xml処理店舗)
        gstrIniプリンター = gobjCommDB.Xml初期設定.Xmlプリンター
        gintIni週開始曜日 = CInt(gobjCommDB.Xml初期設定.Xml週開始曜日)

        ' These defaults stay at 0 whenever the matching lookup below returns False.
        gintColor_Select = 0
        gintSize_Select = 0
        gintMeisai_Disp = 0

        ' Each lookup keys slot 0 by company, main code 999 and a sub code (49 colour, 50 size, 51
        ' processing, 63 label, 148 sales basis), and reads the result from mdecVALUE1.
        With gobjSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999 'その他の入力
            .mudtSNAME(0).mlngSUB = 49 '色の指定
            If .fncその他名_get() = True Then
                ' CInt on a Decimal rounds to the nearest integer and sends halves to the even
                ' value, so 2.5 becomes 2 and 3.5 becomes 4.
                gintColor_Select = CInt(.mudtSNAME(0).mdecVALUE1)
            End If
        End With
        With gobjSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999 'その他の入力
            .mudtSNAME(0).mlngSUB = 50 'サイズの指定
            If .fncその他名_get() = True Then
                gintSize_Select = CInt(.mudtSNAME(0).mdecVALUE1)
            End If
        End With
        With gobjSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999 'その他の入力
            .mudtSNAME(0).mlngSUB = 51 '処理内容の指定
            If .fncその他名_get() = True Then
                gintMeisai_Disp = CInt(.mudtSNAME(0).mdecVALUE1)
            End If
        End With
        gintKYAKU_Lable_CD = 0
        With gobjSName
            .subその他名_Clear_All()
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999 'その他の入力
            .mudtSNAME(0).mlngSUB = 63 '固定項目(ラベル)の指定
            If .fncその他名_get() = True Then
                gintKYAKU_Lable_CD = CInt(.mudtSNAME(0).mdecVALUE1)
            End If
        End With

        gintUriage_Date = 0
        With gobjSName
            .subその他名_Clear_All()
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999 'その他の入力
            .mudtSNAME(0).mlngSUB = 148 '売上計上基準の指定
            If .fncその他名_get() = True Then
                gintUriage_Date = CInt(.mudtSNAME(0).mdecVALUE1)
            End If

        End With

        ' Slot 0 is cleared and keyed by company only; the fiscal start and closing day are read
        ' from slot 0 whatever fncシステム_get returns.
        gobjSystm.subシステム_Clear_All()
        gobjSystm.mudtSYSTM(0).mintKAISYA = gintIni会社
        gobjSystm.fncシステム_get()
        gint期首 = gobjSystm.mudtSYSTM(0).mintHAJIME
        gint締日 = gobjSystm.mudtSYSTM(0).mintSIME

        ' The name lookups run after the company, connection and gobjCommDB have been handed out
        ' above, which they may depend on.
        Call subGetTenpoNM()    '店舗名取得・表示
        Call subGetTantoNM()    '担当者名取得・表示
        Call subGetDKubnNM()    '顧客区分取得・表示
        Call subGetBumonNM()    '部門取得・表示
        Call subGetMakerNM()    'ブランド名・仕入先取得・表示
        Call subGetcolorNM()    '色名称取得
        Call subGetSizeNM() 'サイズ名称取得

        '初期データセット
        mstrCommand = Command()

        ' The screen definition is loaded here so that gudt項目Data is filled before Shown reads the
        ' program ID from it.
        Call subXml_画面定義_Read()

    End Sub
    ''' <summary>
    ''' フォーム表示時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FrmMT1005_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim intCnt As Integer

        ' Only slots 1, 3, 27 and 28 are filled here; the loop skips empty slots, so other indexes
        ' up to gintMax項目 get handlers only if filled elsewhere.
        gcntTextBox(1) = txt顧客番号
        gcntTextBox(3) = txtフリガナ
        gcntTextBox(27) = txt期間From
        gcntTextBox(28) = txt期間To
        'ボックスイベント追加
        For intCnt = 1 To gintMax項目
            If gcntTextBox(intCnt) IsNot Nothing Then
                ' Leave, GotFocus and MouseClick all go to shared handlers, which must tell the
                ' boxes apart by sender.
                AddHandler gcntTextBox(intCnt).Leave, New EventHandler(AddressOf subTextBox_Leave)
                AddHandler gcntTextBox(intCnt).GotFocus, New EventHandler(AddressOf subTextBox_GotFocus)
                AddHandler gcntTextBox(intCnt).MouseClick, New MouseEventHandler(AddressOf subTextBox_MouseClick)
            End If
        Next

        'ヘッダーパネル表示データ設定
        CntHP.mcntHP_Init()                                     'ヘッダー初期化
        CntFP.mcntFP_Init()
        ' Slot 0 of gudt項目Data carries the program ID in mstrMemo1, filled by the
        ' screen-definition read during Load.
        CntHP.mcntHP_NAME(0) = gudt項目Data(0).mstrMemo1.Trim    'プログラムＩＤ
        CntHP.mcntHP_NAME(1) = gstrName
        CntHP.mcntHP_NAME(2) = gstrVER                          'バージョン
        CntHP.mcntHP_NAME(3) = "店舗番号:"                      '店舗ラベル
        ' "####0" prints at least one digit, so store 7 shows as "7" and 0 as "0".
        CntHP.mcntHP_NAME(4) = Format(gintIni店舗, "####0")     '店舗番号

        CntHP.mcntHP_NAME(5) = "端末番号:"                        '端末ラベル
        CntHP.mcntHP_NAME(6) = Format(gintIni端末, "####0")       '端末番号
        CntHP.mcntHP_NAME(7) = "担当者:"                        '担当者ラベル
        CntHP.mcntHP_NAME(8) = Format(glngIni担当者, "####0")     '担当者
        CntHP.mcntHP_Disp()

        'ファンクションパネルの初期設定
        CntFP.mcntFPintF_FUNC(0) = True
        ' Each enabled key gets a flag, a key label, a caption and back and fore colours; keys not
        ' set here keep whatever mcntFP_Init left.
        CntFP.mcntFPintF_FUNC(1) = True
        CntFP.mcntFPstrL_NAME(1) = "F1"
        CntFP.mcntFPstrB_NAME(1) = "終了"
        CntFP.mcntFPcolBColor(1) = gColB終了
        CntFP.mcntFPcolFColor(1) = gColF終了

        CntFP.mcntFPintF_FUNC(3) = True
        CntFP.mcntFPstrL_NAME(3) = "F3"
        CntFP.mcntFPstrB_NAME(3) = "中止"
        CntFP.mcntFPcolBColor(3) = gColB中止
        CntFP.mcntFPcolFColor(3) = gColF中止

        CntFP.mcntFPintF_FUNC(5) = True
        CntFP.mcntFPstrL_NAME(5) = "F5"
        CntFP.mcntFPstrB_NAME(5) = "表示"
        CntFP.mcntFPcolBColor(5) = gColB表示
        CntFP.mcntFPcolFColor(5) = gColF表示


        CntFP.mcntFPintF_FUNC(6) = True
        CntFP.mcntFPstrL_NAME(6) = "F6"
        CntFP.mcntFPstrB_NAME(6) = "即印字"
        CntFP.mcntFPcolBColor(6) = gColB即印字
        CntFP.mcntFPcolFColor(6) = gColF即印字

        CntFP.mcntFPintF_FUNC(7) = True
        CntFP.mcntFPstrL_NAME(7) = "F7"
        CntFP.mcntFPstrB_NAME(7) = "ＰＤＦ"
        CntFP.mcntFPcolBColor(7) = gColBＰＤＦ
        CntFP.mcntFPcolFColor(7) = gColFＰＤＦ

        CntFP.mcntFPintF_FUNC(8) = True
        CntFP.mcntFPstrL_NAME(8) = "F8"
        CntFP.mcntFPstrB_NAME(8) = "明細"
        CntFP.mcntFPcolBColor(8) = gColBＣＳＶ
        CntFP.mcntFPcolFColor(8) = gColFＣＳＶ

        CntFP.mcntFPintF_FUNC(10) = True
        CntFP.mcntFPstrL_NAME(10) = "F10"
        CntFP.mcntFPstrB_NAME(10) = "実績"
        CntFP.mcntFPcolBColor(10) = gColB実績
        CntFP.mcntFPcolFColor(10) = gColF実績

        CntFP.mcntFPintF_FUNC(11) = True
        CntFP.mcntFPstrL_NAME(11) = "F11"
        CntFP.mcntFPstrB_NAME(11) = "顧客検索"
        ' F11 uses fixed colours, unlike the other keys, which take global colour values.
        CntFP.mcntFPcolBColor(11) = Color.LightGray
        CntFP.mcntFPcolFColor(11) = Color.Black

        CntFP.mcntFPintF_FUNC(12) = True
        CntFP.mcntFPstrL_NAME(12) = "F12"
        CntFP.mcntFPstrB_NAME(12) = "実行"
        CntFP.mcntFPcolBColor(12) = gColB実行
        CntFP.mcntFPcolFColor(12) = gColF実行

        CntFP.mcntFPintF_FUNC(13) = True
        ' Slots 13 and 17 reuse the labels F1 and F5 with a trailing space, so their text differs
        ' from slots 1 and 5.
        CntFP.mcntFPstrL_NAME(13) = "F1 "
        CntFP.mcntFPstrB_NAME(13) = "担当者"
        CntFP.mcntFPcolBColor(13) = gColB担当者
        CntFP.mcntFPcolFColor(13) = gColF担当者

        CntFP.mcntFPintF_FUNC(17) = True
        CntFP.mcntFPstrL_NAME(17) = "F5 "
        CntFP.mcntFPstrB_NAME(17) = "設定"
        CntFP.mcntFPcolBColor(17) = gColB設定
        CntFP.mcntFPcolFColor(17) = gColF設定

        ' Copy the enabled flags for keys 1 to 24 after all slots are set, so gFkey matches what
        ' the panel shows.
        For intCnt = 1 To 24
            gFkey(intCnt) = CntFP.mcntFPintF_FUNC(intCnt)
        Next

        CntFP.cntsubFP_Disp(1)
        ' gcntFP gives other code access to this panel after it has been drawn.
        gcntFP = CntFP

        '画面クリア
        Call subXml_画面定義_Read()
        Call sub画面初期化()

        ' A new table replaces any earlier history table, and sub売上履歴Columns作成 must add its
        ' columns before any rows are loaded.
        gdtb売上履歴 = New DataTable
        Call sub売上履歴Columns作成()

        Call subGetTantoCd(False)

        'ヘッダーパネル表示データ設定
        CntHP.mcntHP_NAME(8) = Format(glngIni担当者, "####0")     '担当者
        ' The loop exits only once the header's staff text reads as a number above 0, for example
        ' "12"; it relies on subGetTantoCd updating that text, and CLng throws if the text is
        ' empty.
        Do While CLng(CntHP.mcntHP_NAME(8)) <= 0
            Call subGetTantoCd(False)
        Loop

        CntHP.mcntHP_Disp()
        ' Both flags are reset only after the screen is fully set up, so no exit check or cancel
        ' runs during startup.
        NnsTextBox.NnsTextBox.NnsExitCheckSh = False
        gblnChk_Cancel = False

    End Sub
    ''' <summary>
    ''' コマンド処理（今のところない）
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub subCommand_処理()

        ' When radio group 2 is flagged 1, the first command value picks which of six options to
        ' check; a missing, non-numeric, 0 or out-of-range value picks option 6. For example, "3"
        ' checks option 3 and "9" checks option 6. Options are only set True here; none are
        ' cleared.
        With gudtラジオボックス項目Data(C_ラジオ2)
            If .mintFlag = 1 Then
                ' In VB a string compared with = Nothing is also true for an empty string, so ""
                ' takes this branch.
                If gudtCommandData(1).mstrConnand = Nothing Then
                    .mblnchkNm6_Chk = True
                ElseIf IsNumeric(gudtCommandData(1).mstrConnand) = False Then
                    .mblnchkNm6_Chk = True
                Else
                    ' IsNumeric accepts decimals, and CInt then rounds them, so "1.4" selects
                    ' option 1.
                    If CInt(gudtCommandData(1).mstrConnand) = 0 Then
                        .mblnchkNm6_Chk = True
                    Else
                        Select Case CInt(gudtCommandData(1).mstrConnand)
                            Case 1
                                .mblnchkNm1_Chk = True
                            Case 2
                                .mblnchkNm2_Chk = True
                            Case 3
                                .mblnchkNm3_Chk = True
                            Case 4
                                .mblnchkNm4_Chk = True
                            Case 5
                                .mblnchkNm5_Chk = True
                            Case 6
                                .mblnchkNm6_Chk = True
                            Case Else
                                .mblnchkNm6_Chk = True
                        End Select
                    End If
                End If
            End If
        End With

        Return

    End Sub

#End Region

End Class
