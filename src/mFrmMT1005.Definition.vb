' Loads this form's screen-definition XML and turns it into the shared item tables.
' subXml_画面定義_Read builds the file path and deserializes an XmlData object from it. When the file
' is missing, subXML_NoFile instead fills a default definition and saves it to that same path.
' Either way, subXml_to_項目Data then splits each comma-separated row of mXml画面定義 and hands the
' pieces to a converter chosen by row kind (item, checkbox, radio or report header). It also
' copies the printer name and parses mstrCommand, and sub画面項目セット処理 runs last. Any exception on the
' existing-file path shows a message and closes the form.
Imports System.Data.OracleClient
Imports System.IO
Imports System.Xml.Serialization

Partial Public Class mFrmMT1005
    Inherits System.Windows.Forms.Form

    '''--- Xmlファイル　Reade/Write ---
    '''<summary>
    '''項目定義XMLﾌｧｲﾙ Read
    '''</summary>
    '''<remarks>項目定義XMLﾌｧｲﾙをRead</remarks>
    Private Sub subXml_画面定義_Read()
        ' The full path is stored in a field because subXML_NoFile writes to mstrXml画面定義_File, so
        ' it must be set before either branch below runs.
        mstrXml画面定義_File = gstrAPL_PATH & mstr画面定義_File

        Dim objStreamReader As StreamReader

        If File.Exists(mstrXml画面定義_File) = True Then
            ' The read here and the write in subXML_NoFile both use the same Shift_JIS member, so
            ' a file the form creates is read back with the same encoding.
            objStreamReader = New StreamReader(mstrXml画面定義_File, Shift_JIS)
            Try
                ' Deserialize replaces mXml画面定义 with a new XmlData object; every row that
                ' subXml_to_項目Data splits comes from this object.
                mXml画面定義 = CType(serializer.Deserialize(objStreamReader), XmlData)
                ' The reader is closed before conversion, so the file is not held open while the
                ' item tables and screen are filled.
                objStreamReader.Close()

                ' Conversion runs inside the Try, so a malformed row is caught below the same way
                ' as an unreadable file, for example a header line with fewer than 31 fields.
                subXml_to_項目Data()
                sub画面項目セット処理()

            Catch OBJexception As Exception
                ' Message 90/90 is shown only when FncGET_MSG reports it found the text; otherwise
                ' the form closes with no message.
                With gobjCommDB
                    If .FncGET_MSG(90, 90) = True Then
                        MsgBox(.mstrMsg_1)
                    End If
                End With

                ' This releases the file when Deserialize itself threw. When the failure came
                ' later, the reader is already closed, and closing a StreamReader again does not
                ' raise an error.
                objStreamReader.Close()
                ' Closing the form on any failure keeps it from opening with partly filled item
                ' tables.
                Me.Close()
            End Try
        Else
            ' This branch is outside the Try, so an exception while writing the default file or
            ' converting it propagates to the caller instead of closing the form.
            subXML_NoFile()
            ' The same two calls as the existing-file path follow, so the screen is built
            ' identically from the defaults just written.
            subXml_to_項目Data()
            sub画面項目セット処理()
        End If
    End Sub

    ''' <summary>
    ''' Assigns only the title, 顧客番号, フリガナ, 期間, checkbox, radio, header and printer rows. Every
    ''' other property of mXml画面定義 keeps its current value and is serialized as it stands. mXml画面定義
    ''' must already be an instance before this is called.
    ''' </summary>
    Private Sub subXML_NoFile()
        ' Xml名称 names each comma-separated column of an item row (Dummy, Name, Flag, Key, PosX,
        ' PosY and so on). subXml_to_項目Data never reads it, so it only documents the saved file.
        mXml画面定義.Xml名称 = "Dummy,Name               ,Flag,Key,PosX,PosY,Inde,Tabs,Home,Order,Note,NoteContents          ,ToTxtFlag,InitFrom,     InitTo       ,NnsMaxByte,CopyFlag,Memo1                                                       ,Meno2             ,"
        ' In the title row, the text sits in the Memo1 column, field 17 after Split.
        mXml画面定義.Xmlタイトル = "Dummy,               ,0000,000,0000,0000,0000,0000,0999,00000,0000,                      ,000000000,0000000000000,0000000000000,0000000000,00000000,顧 客 売 上 履 歴 問 合 せ                                  ,                  ,"
        ' Split keeps padding, so this row gives strData(0) = "Dummy", strData(1) = "顧客番号*:     "
        ' with its trailing spaces, strData(4) = "0025", strData(5) = "0165" and strData(15) =
        ' "0000000013".
        mXml画面定義.Xml顧客番号 = "Dummy,顧客番号*:     ,0001,001,0025,0165,0001,0001,0024,00000,0000,顧客番号              ,000000000,0000000000000,0000000000000,0000000013,00000000,顧客番号を設定してください。  ０－９９９９９９９９９９９９９,                  ,"
        mXml画面定義.Xmlフリガナ = "Dummy,フリガナ :     ,0001,002,0025,0205,0003,0001,0003,00000,0002,フリガナ              ,000000000,0000000000000,0000000000000,0000000020,00000000,フリガナを設定してください。                                ,                  ,"
        mXml画面定義.Xml期間 = "Dummy,期間 :             ,0001,003,0025,0245,0005,0001,0000,00000,0002,期間                  ,000000000,0000000000000,0000000000000,0000000008,00000000,期間を設定してください。                                    ,                  ,"
        ' Checkbox and radio rows use a different layout from item rows. It is a label, a flag, a
        ' caption and four numbers, followed by groups of a flag, two numbers and a caption, and
        ' ends with trailing empty fields.
        mXml画面定義.Xmlチェック1 = "使用禁止,0,NotUse  ,000,000,000,000,0,000,000,NotUse           ,0,000,000,NotUse       ,0,000,000,NotUse    ,0,000,000,NotUse      ,0,000,000,NotUse    ,0,000,000,NoyUse  ,,,"
        mXml画面定義.Xmlチェック2 = "使用禁止,0,NotUse  ,000,000,000,000,0,000,000,NotUse           ,0,000,000,NotUse       ,0,000,000,NotUse    ,0,000,000,NotUse      ,0,000,000,NotUse    ,0,000,000,NotUse  ,,,"
        ' Of the checkbox and radio defaults, only this row has flag 1, and it has exactly two
        ' option groups flagged 1 with captions; the rest carry 0 and NotUse.
        mXml画面定義.Xmlラジオ1 = "　Use     ,1,対象範囲,025,105,963,050,1,200,021,顧客・売上 全対象,1,500,021,顧客のみ 対象,0,000,000,NotUse    ,0,000,000,NotUse      ,0,000,000,NotUse    ,0,000,000,NotUse  ,,,"
        mXml画面定義.Xmlラジオ2 = "　使用禁止,0,NotUse  ,000,000,000,000,0,000,000,NotUse           ,0,000,000,NotUse       ,0,000,000,NotUse    ,0,000,000,NotUse      ,0,000,000,NotUse    ,0,000,000,NotUse  ,,,"
        mXml画面定義.Xmlラジオ3 = "　使用禁止,0,NotUse  ,000,000,000,000,0,000,000,NotUse           ,0,000,000,NotUse       ,0,000,000,NotUse    ,0,000,000,NotUse      ,0,000,000,NotUse    ,0,000,000,NotUse  ,,,"

        ' Field 0 of each header row is a placeholder that sub帳票ヘッダー項目定義変換処理 skips. Column k of
        ' rows A to D fills HeaderNmk of slots C_ヘッダー1 to 4; for example, column 2 gives カナ氏名,
        ' 顧客氏名, 抽出リスト and blank.
        mXml画面定義.Xml帳票ヘッダーA = "Dummy,顧客番号  ,カナ氏名  ,性別      ,生年月日  ,店舗      ,備考      ,電話番号  ,郵便番号  ,住所－１      ,住所－２      ,商圏      ,DM発行    ,履歴集計    ,ﾗﾝｸ       ,,,,,,,,,,,,,,,,,,"
        mXml画面定義.Xml帳票ヘッダーB = "Dummy,          ,顧客氏名  ,結婚      ,入会日付  ,担当      ,連絡先    ,電話番号  ,郵便番号  ,連絡先住所－１,連絡先住所－２,職業      ,DM送付    ,売掛管理    ,締日      ,,,,,,,,,,,,,,,,,,"
        mXml画面定義.Xml帳票ヘッダーC = "Dummy,          ,抽出リスト,誕生月    ,          ,          ,          ,          ,          ,              ,              ,          ,集計期間  ,期間買上金額,最終来店日,,,,,,,,,,,,,,,,,,"
        mXml画面定義.Xml帳票ヘッダーD = "Dummy,          ,          ,          ,          ,          ,          ,          ,          ,              ,              ,          ,          ,            ,          ,,,,,,,,,,,,,,,,,,"
        mXml画面定義.Xmlプリンター = ""

        Dim objStreamWriter As StreamWriter

        ' Append is False, so an existing file at this path is overwritten rather than extended.
        objStreamWriter = New StreamWriter(mstrXml画面定義_File, False, Shift_JIS)

        ' The whole object is written, including rows this method did not assign, which then come
        ' back on the next read.
        serializer.Serialize(objStreamWriter, mXml画面定義)

        objStreamWriter.Close()

    End Sub

    ''' <summary>
    ''' Each row is split on commas and passed with its slot constant to the converter for its kind.
    ''' Slot 0 receives the title row. mXml画面定義 must be populated first, either by Deserialize or by
    ''' subXML_NoFile.
    ''' </summary>
    Private Sub subXml_to_項目Data()
        Dim strData() As String

        ' This is set on slot 0 before the title row is converted into that same slot.
        gudt項目Data(0).mintHome = 14

        strData = Split(mXml画面定義.Xmlタイトル, ",")
        sub各項目定義変換処理(strData, 0)

        strData = Split(mXml画面定義.Xml顧客番号, ",")
        sub各項目定義変換処理(strData, C_顧客番号)

        strData = Split(mXml画面定義.Xmlフリガナ, ",")
        sub各項目定義変換処理(strData, C_フリガナ)

        ' subXML_NoFile never assigns this row, so on the default path its content is whatever
        ' mXml画面定義 already held, as for most rows below.
        strData = Split(mXml画面定義.Xmlカナ検索, ",")
        sub各項目定義変換処理(strData, C_カナ検索)

        strData = Split(mXml画面定義.Xml期間, ",")
        sub各項目定義変換処理(strData, C_期間)

        strData = Split(mXml画面定義.Xmlグループ1, ",")
        sub各項目定義変換処理(strData, C_グループ1)

        strData = Split(mXml画面定義.Xml顧客名, ",")
        sub各項目定義変換処理(strData, C_顧客名)

        strData = Split(mXml画面定義.Xml生年月日, ",")
        sub各項目定義変換処理(strData, C_生年月日)

        strData = Split(mXml画面定義.Xml年齢, ",")
        sub各項目定義変換処理(strData, C_年齢)

        strData = Split(mXml画面定義.Xml電話番号, ",")
        sub各項目定義変換処理(strData, C_電話番号)

        strData = Split(mXml画面定義.Xml携帯番号, ",")
        sub各項目定義変換処理(strData, C_携帯番号)

        strData = Split(mXml画面定義.Xml住所, ",")
        sub各項目定義変換処理(strData, C_住所)

        strData = Split(mXml画面定義.Xml郵便番号, ",")
        sub各項目定義変換処理(strData, C_郵便番号)

        strData = Split(mXml画面定義.Xml性別, ",")
        sub各項目定義変換処理(strData, C_性別)

        strData = Split(mXml画面定義.Xml住所1, ",")
        sub各項目定義変換処理(strData, C_住所1)

        strData = Split(mXml画面定義.Xml住所2, ",")
        sub各項目定義変換処理(strData, C_住所2)

        strData = Split(mXml画面定義.Xml住所3, ",")
        sub各項目定義変換処理(strData, C_住所3)

        strData = Split(mXml画面定義.Xmlメール, ",")
        sub各項目定義変換処理(strData, C_メール)

        strData = Split(mXml画面定義.Xmlグループ2, ",")
        sub各項目定義変換処理(strData, C_グループ2)

        strData = Split(mXml画面定義.Xml入会日付, ",")
        sub各項目定義変換処理(strData, C_入会日付)

        strData = Split(mXml画面定義.Xml加入店舗, ",")
        sub各項目定義変換処理(strData, C_加入店舗)

        strData = Split(mXml画面定義.Xml担当者, ",")
        sub各項目定義変換処理(strData, C_担当者)

        strData = Split(mXml画面定義.Xml売掛, ",")
        sub各項目定義変換処理(strData, C_売掛)

        strData = Split(mXml画面定義.Xml締日, ",")
        sub各項目定義変換処理(strData, C_締日)

        strData = Split(mXml画面定義.Xml履歴, ",")
        sub各項目定義変換処理(strData, C_履歴)

        strData = Split(mXml画面定義.Xml結婚, ",")
        sub各項目定義変換処理(strData, C_結婚)

        strData = Split(mXml画面定義.Xml職業, ",")
        sub各項目定義変換処理(strData, C_職業)

        strData = Split(mXml画面定義.Xmlランク, ",")
        sub各項目定義変換処理(strData, C_ランク)

        strData = Split(mXml画面定義.XmlDM発行, ",")
        sub各項目定義変換処理(strData, C_DM発行)

        strData = Split(mXml画面定義.Xml自由区分1, ",")
        sub各項目定義変換処理(strData, C_自由区分1)

        strData = Split(mXml画面定義.Xml自由区分2, ",")
        sub各項目定義変換処理(strData, C_自由区分2)

        strData = Split(mXml画面定義.Xml自由区分3, ",")
        sub各項目定義変換処理(strData, C_自由区分3)

        strData = Split(mXml画面定義.Xml自由区分4, ",")
        sub各項目定義変換処理(strData, C_自由区分4)

        strData = Split(mXml画面定義.Xml自由区分5, ",")
        sub各項目定義変換処理(strData, C_自由区分5)

        strData = Split(mXml画面定義.Xml自由区分6, ",")
        sub各項目定義変換処理(strData, C_自由区分6)

        strData = Split(mXml画面定義.Xmlポイント, ",")
        sub各項目定義変換処理(strData, C_ポイント)

        ' In VB, comparing a String to Nothing with = is also true for an empty string. An absent
        ' or empty card-number row is therefore skipped, and slot C_カード番号 keeps its earlier
        ' contents.
        If mXml画面定義.Xmlカード番号 = Nothing Then
        Else
            strData = Split(mXml画面定義.Xmlカード番号, ",")
            sub各項目定義変換処理(strData, C_カード番号)
        End If

        strData = Split(mXml画面定義.Xmlグループ3, ",")
        sub各項目定義変換処理(strData, C_グループ3)

        strData = Split(mXml画面定義.Xml備考, ",")
        sub各項目定義変換処理(strData, C_備考)

        strData = Split(mXml画面定義.Xml買物履歴, ",")
        sub各項目定義変換処理(strData, C_買物履歴)

        strData = Split(mXml画面定義.XmlField01, ",")
        sub各項目定義変換処理(strData, C_Field01)

        strData = Split(mXml画面定義.XmlField02, ",")
        sub各項目定義変換処理(strData, C_Field02)

        strData = Split(mXml画面定義.XmlField03, ",")
        sub各項目定義変換処理(strData, C_Field03)

        strData = Split(mXml画面定義.XmlField04, ",")
        sub各項目定義変換処理(strData, C_Field04)

        strData = Split(mXml画面定義.XmlField05, ",")
        sub各項目定義変換処理(strData, C_Field05)

        strData = Split(mXml画面定義.XmlField06, ",")
        sub各項目定義変換処理(strData, C_Field06)

        strData = Split(mXml画面定義.XmlField07, ",")
        sub各項目定義変換処理(strData, C_Field07)

        strData = Split(mXml画面定義.XmlField08, ",")
        sub各項目定義変換処理(strData, C_Field08)

        strData = Split(mXml画面定義.XmlField09, ",")
        sub各項目定義変換処理(strData, C_Field09)

        strData = Split(mXml画面定義.XmlField10, ",")
        sub各項目定義変換処理(strData, C_Field10)

        strData = Split(mXml画面定義.XmlField11, ",")
        sub各項目定義変換処理(strData, C_Field11)

        strData = Split(mXml画面定義.XmlField12, ",")
        sub各項目定義変換処理(strData, C_Field12)

        strData = Split(mXml画面定義.XmlField13, ",")
        sub各項目定義変換処理(strData, C_Field13)

        strData = Split(mXml画面定義.XmlField14, ",")
        sub各項目定義変換処理(strData, C_Field14)

        strData = Split(mXml画面定義.XmlField15, ",")
        sub各項目定義変換処理(strData, C_Field15)

        strData = Split(mXml画面定義.Xml本年見出し, ",")
        sub各項目定義変換処理(strData, C_本年見出し)

        strData = Split(mXml画面定義.Xml前年見出し, ",")
        sub各項目定義変換処理(strData, C_前年見出し)

        strData = Split(mXml画面定義.Xml月01, ",")
        sub各項目定義変換処理(strData, C_月01)

        strData = Split(mXml画面定義.Xml月02, ",")
        sub各項目定義変換処理(strData, C_月02)

        strData = Split(mXml画面定義.Xml月03, ",")
        sub各項目定義変換処理(strData, C_月03)

        strData = Split(mXml画面定義.Xml月04, ",")
        sub各項目定義変換処理(strData, C_月04)

        strData = Split(mXml画面定義.Xml月05, ",")
        sub各項目定義変換処理(strData, C_月05)

        strData = Split(mXml画面定義.Xml月06, ",")
        sub各項目定義変換処理(strData, C_月06)

        strData = Split(mXml画面定義.Xml月07, ",")
        sub各項目定義変換処理(strData, C_月07)

        strData = Split(mXml画面定義.Xml月08, ",")
        sub各項目定義変換処理(strData, C_月08)

        strData = Split(mXml画面定義.Xml月09, ",")
        sub各項目定義変換処理(strData, C_月09)

        strData = Split(mXml画面定義.Xml月10, ",")
        sub各項目定義変換処理(strData, C_月10)

        strData = Split(mXml画面定義.Xml月11, ",")
        sub各項目定義変換処理(strData, C_月11)

        strData = Split(mXml画面定義.Xml月12, ",")
        sub各項目定義変換処理(strData, C_月12)

        strData = Split(mXml画面定義.Xml当月買上額, ",")
        sub各項目定義変換処理(strData, C_当月買上額)

        strData = Split(mXml画面定義.Xml当月点数, ",")
        sub各項目定義変換処理(strData, C_当月点数)

        strData = Split(mXml画面定義.Xml当期買上額, ",")
        sub各項目定義変換処理(strData, C_当期買上額)

        strData = Split(mXml画面定義.Xml当期点数, ",")
        sub各項目定義変換処理(strData, C_当期点数)

        strData = Split(mXml画面定義.Xml累計買上額, ",")
        sub各項目定義変換処理(strData, C_累計買上額)

        strData = Split(mXml画面定義.Xml累計点数, ",")
        sub各項目定義変換処理(strData, C_累計点数)

        strData = Split(mXml画面定義.Xml最終日Data, ",")
        sub各項目定義変換処理(strData, C_最終日Data)

        strData = Split(mXml画面定義.Xml最終買上日, ",")
        sub各項目定義変換処理(strData, C_最終買上日)

        strData = Split(mXml画面定義.Xml最終買上額, ",")
        sub各項目定義変換処理(strData, C_最終買上額)

        strData = Split(mXml画面定義.Xml売掛情報, ",")
        sub各項目定義変換処理(strData, C_売掛情報)

        strData = Split(mXml画面定義.Xml売掛残高, ",")
        sub各項目定義変換処理(strData, C_売掛残高)

        strData = Split(mXml画面定義.Xml過去Point, ",")
        sub各項目定義変換処理(strData, C_過去Point)

        strData = Split(mXml画面定義.Xml現在Point, ",")
        sub各項目定義変換処理(strData, C_現在Point)

        strData = Split(mXml画面定義.Xml累計Point, ",")
        sub各項目定義変換処理(strData, C_累計Point)

        ' Checkbox rows go to their own converter because their field layout differs from item
        ' rows.
        strData = Split(mXml画面定義.Xmlチェック1, ",")
        subチェックボックス定義変換処理(strData, C_チェック1)

        strData = Split(mXml画面定義.Xmlチェック2, ",")
        subチェックボックス定義変換処理(strData, C_チェック2)

        ' Radio rows share the checkbox layout but have their own converter and slot constants.
        strData = Split(mXml画面定義.Xmlラジオ1, ",")
        subラジオボックス定義変換処理(strData, C_ラジオ1)

        strData = Split(mXml画面定義.Xmlラジオ2, ",")
        subラジオボックス定義変換処理(strData, C_ラジオ2)

        strData = Split(mXml画面定義.Xmlラジオ3, ",")
        subラジオボックス定義変換処理(strData, C_ラジオ3)

        ' Header rows A to D fill header slots 1 to 4 in order.
        strData = Split(mXml画面定義.Xml帳票ヘッダーA, ",")
        sub帳票ヘッダー項目定義変換処理(strData, C_ヘッダー1)

        strData = Split(mXml画面定義.Xml帳票ヘッダーB, ",")
        sub帳票ヘッダー項目定義変換処理(strData, C_ヘッダー2)

        strData = Split(mXml画面定義.Xml帳票ヘッダーC, ",")
        sub帳票ヘッダー項目定義変換処理(strData, C_ヘッダー3)

        strData = Split(mXml画面定義.Xml帳票ヘッダーD, ",")
        sub帳票ヘッダー項目定義変換処理(strData, C_ヘッダー4)

        ' The printer name is copied directly rather than split, because it is a single value.
        gstrPrinterNm = mXml画面定義.Xmlプリンター

        ' mstrCommand is not part of the XML file; it is split here after every XML row, so the
        ' command slots are filled last.
        strData = Split(mstrCommand, ",")
        subCommand項目定義変換処理(strData)
    End Sub

    ''' <summary>
    ''' Copies up to five comma-separated commands into gudtCommandData slots 1 to 5, offset by one.
    ''' Slot 0 is never written. For example, "A,B" sets slot 1 to "A" and slot 2 to "B" and leaves
    ''' slots 3 to 5 unchanged. Elements past the fifth are ignored, and an empty mstrCommand splits
    ''' to one empty element, setting slot 1 to "".
    ''' </summary>
    Private Sub subCommand項目定義変換処理(ByVal strData() As String)
        Dim intI As Integer

        ' The loop runs over every element, but only indexes 0 to 4 match a Case, so a longer list
        ' costs extra iterations without writing anything.
        For intI = 0 To strData.GetUpperBound(0)
            Select Case intI
                Case 0
                    gudtCommandData(1).mstrConnand = strData(0)
                Case 1
                    gudtCommandData(2).mstrConnand = strData(1)
                Case 2
                    gudtCommandData(3).mstrConnand = strData(2)
                Case 3
                    gudtCommandData(4).mstrConnand = strData(3)
                Case 4
                    gudtCommandData(5).mstrConnand = strData(4)
            End Select
        Next intI
    End Sub
    ''' <summary>
    ''' Copies fields 1 to 30 of one header row into HeaderNm1 to 30 of slot intI; field 0 is
    ''' skipped.
    ''' </summary>
    Private Sub sub帳票ヘッダー項目定義変換処理(ByVal strData() As String, ByVal intI As Integer)
        Dim intJ As Integer
        intJ = intI
        gudt帳票ヘッダー項目Data(intJ).mstrHeaderNm1 = strData(1)
        gudt帳票ヘッダー項目Data(intJ).mstrHeaderNm2 = strData(2)
        gudt帳票ヘッダー項目Data(intJ).mstrHeaderNm3 = strData(3)
        gudt帳票ヘッダー項目Data(intJ).mstrHeaderNm4 = strData(4)
        gudt帳票ヘッダー項目Data(intJ).mstrHeaderNm5 = strData(5)
        gudt帳票ヘッダー項目Data(intJ).mstrHeaderNm6 = strData(6)
        gudt帳票ヘッダー項目Data(intJ).mstrHeaderNm7 = strData(7)
        gudt帳票ヘッダー項目Data(intJ).mstrHeaderNm8 = strData(8)
        gudt帳票ヘッダー項目Data(intJ).mstrHeaderNm9 = strData(9)
        ' Every index read here
        ' must be below the number of fields in the header line, or IndexOutOfRangeException is
        ' raised. The default header lines pad with trailing empty fields for this.
        gudt帳票ヘッダー項目Data(intJ).mstrHeaderNm10 = strData(10)
        gudt帳票ヘッダー項目Data(intJ).mstrHeaderNm11 = strData(11)
        gudt帳票ヘッダー項目Data(intJ).mstrHeaderNm12 = strData(12)
        gudt帳票ヘッダー項目Data(intJ).mstrHeaderNm13 = strData(13)
        gudt帳票ヘッダー項目Data(intJ).mstrHeaderNm14 = strData(14)
        gudt帳票ヘッダー項目Data(intJ).mstrHeaderNm15 = strData(15)
        gudt帳票ヘッダー項目Data(intJ).mstrHeaderNm16 = strData(16)
        gudt帳票ヘッダー項目Data(intJ).mstrHeaderNm17 = strData(17)
        gudt帳票ヘッダー項目Data(intJ).mstrHeaderNm18 = strData(18)
        gudt帳票ヘッダー項目Data(intJ).mstrHeaderNm19 = strData(19)
        gudt帳票ヘッダー項目Data(intJ).mstrHeaderNm20 = strData(20)
        gudt帳票ヘッダー項目Data(intJ).mstrHeaderNm21 = strData(21)
        gudt帳票ヘッダー項目Data(intJ).mstrHeaderNm22 = strData(22)
        gudt帳票ヘッダー項目Data(intJ).mstrHeaderNm23 = strData(23)
        gudt帳票ヘッダー項目Data(intJ).mstrHeaderNm24 = strData(24)
        gudt帳票ヘッダー項目Data(intJ).mstrHeaderNm25 = strData(25)
        gudt帳票ヘッダー項目Data(intJ).mstrHeaderNm26 = strData(26)
        gudt帳票ヘッダー項目Data(intJ).mstrHeaderNm27 = strData(27)
        gudt帳票ヘッダー項目Data(intJ).mstrHeaderNm28 = strData(28)
        gudt帳票ヘッダー項目Data(intJ).mstrHeaderNm29 = strData(29)
        gudt帳票ヘッダー項目Data(intJ).mstrHeaderNm30 = strData(30)
    End Sub
End Class
