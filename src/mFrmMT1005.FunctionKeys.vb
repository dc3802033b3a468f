' Handles the function keys of a customer sales-history form and the routines behind them: writing
' the sales history as CSV lines, opening the print, PDF, detail, point-history, settings and
' calendar dialogs, and loading code-to-name lookup tables. The key handler runs a first group of
' keys, then stops if the shared gblnERR_On flag is set (clearing it), and otherwise runs a second
' group. subGetTantoCd sets gblnERR_On until an operator is accepted and reads gblnChk_Cancel,
' which the Cancel key sets. Each lookup builder adds columns to its table, so it can run only
' once per table schema, because adding a column name that already exists fails. sub売上履歴Columns作成
' defines the columns that fncSetData later reads by name.
Option Strict Off
Option Explicit On

Partial Public Class mFrmMT1005
    Inherits System.Windows.Forms.Form

    '---> 初期設定

    Private Function fncCSV_Write_Item() As Boolean
        ' Writes one CSV line per row of gdtb売上履歴 through gobjCommDB and updates the progress
        ' display before each row. It returns False at the first failed write, after showing
        ' message 20, and True when every row was written or the table is empty.
        Dim strOutData As String
        Dim intRowCount As Integer '行数
        Dim intLine As Integer '行数
        Dim blnReturn As Boolean
        Dim drwData As DataRow

        intLine = 0

        ' Slot 0 of the progress array holds the total and slot 1 the current row, so with 250
        ' rows slot 1 runs 1 to 250 against a fixed 250.
        CntFP.mcntFPintPbar(0) = gdtb売上履歴.Rows.Count
        CntFP.mcntFPintPbar(1) = intLine

        blnReturn = True
        For Each drwData In gdtb売上履歴.Rows        ' For Eachループ開始 Row

            intLine = intLine + 1                 '  行数のセット

            CntFP.mcntFPintPbar(1) = intLine

            CntFP.cntsubFP_Disp(6)

            'レコードデータの作成
            strOutData = fncSetData(drwData, intRowCount)


            ' intRowCount is passed as fncSetData's second argument, but fncSetData never reads
            ' it.
            If gobjCommDB.pfcCSV_Write_Item(gstrPGMID, True, strOutData) = True Then

            Else
                With gobjCommDB 'エラーの表示
                    ' The message box appears only if the message text was found.
                    If .FncGET_MSG(20, 20) = True Then
                        MsgBox(.mstrMsg_1, 0, Nothing)
                    End If
                End With

                blnReturn = False '処理の中断

                Return blnReturn
            End If
        Next

        Return blnReturn

    End Function

    ''' <summary>
    ''' Builds one comma-joined record of 13 fields. The customer number and name come from globals,
    ''' and the rest are this row's fields in column order. The last field has no trailing comma.
    ''' </summary>
    Private Function fncSetData(ByVal Row As DataRow, _
                               ByVal intLine As Integer _
                              ) As String

        Dim strData As String = ""

        '--------------
        strData = strData & glngKyaku & ","
        strData = strData & gstrKyakuNm & ","
        strData = strData & Row("S_DATE").ToString & ","
        strData = strData & Row("TENPO").ToString & ","
        strData = strData & Row("TANTO").ToString & ","
        strData = strData & Row("KUBN").ToString & ","
        strData = strData & Row("REGNO").ToString & ","
        strData = strData & Row("DENP").ToString & ","
        strData = strData & Row("GYO").ToString & ","
        ' A JAN of 99999999999999 is written as an empty field, so that part of the line reads
        ' "...,GYO value,,NAME value". Any other JAN is written as its digits.
        If CLng(Row("JAN")) = 99999999999999 Then
            strData = strData & ","
        Else
            strData = strData & Row("JAN").ToString & ","
        End If
        strData = strData & Row("NAME").ToString & ","
        strData = strData & Row("KOSU").ToString & ","
        strData = strData & Row("URKEI").ToString

        Return strData

    End Function

    ''' <summary>
    ''' e is the function-key number. Keys 1, 3, 9, 11, 13 and 17 act first. If gblnERR_On is then
    ''' set, it is cleared and nothing more runs. Otherwise keys 5 to 8, 10, 11 and 12 act. Key 11
    ''' is in both groups, so it first runs the Home action for the active control and then, if no
    ''' error is flagged, opens the customer search.
    ''' </summary>
    Private Sub CntFP_cntFkey_Down(ByVal e As Integer) Handles CntFP.cntFkey_Down

        ' The report form is created for every key but shown only for 5, 6 and 7. gintPrintType
        ' tells it which path it came from: 1 is print with confirmation, 2 is print without, and
        ' 3 is after PDF output.
        Dim Frm As New mFrmRptPrint
        Dim objEventArgs As New System.EventArgs

        If e = 1 Then  '終了 ***********************************************************
            Me.Close()

        ElseIf e = 3 Then '初期化 **************************************************************
            sub画面初期化()

        ElseIf e = 13 Then 'キャンセル *******************************************************
            ' gblnChk_Cancel makes subGetTantoCd skip the operator lookup; subGetTantoCd clears
            ' the flag again when it finishes.
            gblnChk_Cancel = True
            subHome_Key_Down(0)

        ElseIf e = 11 Then '＊＊＊＊＊ 取得 ＊＊＊＊＊
            ' The active control's Tag is its index into gudt項目Data.
            subHome_Key_Down(Me.ActiveControl.Tag)

        ElseIf e = 9 Then '９：カナ検索 ********************************************************
            Call btnカナ検索_Click(Me.ActiveControl, objEventArgs)


            '集数ファイル
        ElseIf e = 17 Then
            Dim Frm設定 As FrmMT1005_設定

            Frm設定 = New FrmMT1005_設定
            Frm設定.ShowDialog()
            Frm設定 = Nothing

            CntFP.cntsubFP_Disp(1)

        End If


        ' The flag may have been set by an earlier check or by the first group above. Clearing it
        ' here means only one key press is blocked.
        If gblnERR_On = True Then '****************************************************
            gblnERR_On = False
            Exit Sub
        End If
        '－－－－Ｆキー操作－－－

        If e = 12 Then '12:実行  ******************************************************
            sub顧客情報取得(True)

        ElseIf e = 5 Then '印刷（確認有り）****************************************************
            gintPrintType = 1
            Frm.ShowDialog()
            Frm = Nothing

        ElseIf e = 6 Then '印刷（確認無）******************************************************
            gintPrintType = 2
            Frm.ShowDialog()
            Frm = Nothing

        ElseIf e = 7 Then 'PDF出力 ******************************************************
            Dim Ret As Integer

            ' The report dialog opens only when subPDFFile_Out returns 0.
            Ret = subPDFFile_Out()
            '次処理へ
            If Ret = 0 Then
                gintPrintType = 3
                Frm.ShowDialog()
                Frm = Nothing
            End If

        ElseIf e = 8 Then '８：詳細表示 ********************************************************
            Call Sub明細表示()

        ElseIf e = 10 Then '＊＊＊＊＊ ポイント実績 ＊＊＊＊＊
            ' Point history opens only for a customer number above zero. Val turns non-numeric
            ' text into 0, which skips it.
            If Val(txt顧客番号.Text) > 0 Then
                Dim frm実績 As New FrmMT1005_実績
                frm実績.表示位置 = Me
                frm実績.基準日 = gobjCommDB.mintSYSDATE
                ' The last sales date and the point balance come from the first entry of
                ' gobjKmf.mudtKMF.
                If gobjKmf.mudtKMF(0).mintUDATE = 0 Then
                    frm実績.最終売上日 = 0
                Else
                    frm実績.最終売上日 = gobjKmf.mudtKMF(0).mintUDATE
                End If

                frm実績.最終ポイント = gobjKmf.mudtKMF(0).mintPOINT
                frm実績.顧客番号 = CLng(txt顧客番号.Text)

                frm実績.ShowDialog()
                frm実績 = Nothing
            End If
        ElseIf e = 11 Then '＊＊＊＊＊ 顧客検索 ＊＊＊＊＊

            With gFrm顧客検索
                .ShowDialog()

                If .blnOutFlag = True Then
                    ' The chosen customer number is written as plain digits, and focus then moves
                    ' past the card-number box.
                    txtカード番号.Text = Format(.lngKYAKU, "0")
                    txtカード番号.Focus()
                    SelectNextControl(txtカード番号, True, True, True, True)
                End If
            End With

        End If

        e = 0

    End Sub

    ''' <summary>
    ''' Hands the customer number, the displayed name and gFrmモニタ.gdtbOutTableM to the detail form,
    ''' then shows it modally.
    ''' </summary>
    Private Sub Sub明細表示()

        Dim Frm明細表示 As New FrmMT1005_明細

        Frm明細表示.lbl顧客.Text = txt顧客番号.Text
        Frm明細表示.lbl顧客名Value.Text = lbl顧客名Value.Text
        Frm明細表示.明細 = gFrmモニタ.gdtbOutTableM
        Frm明細表示.ShowDialog()
        Frm明細表示 = Nothing

    End Sub

    ''' <summary>
    ''' Looks up the Home action of item intTag. Only code 900 does anything, and it opens the
    ''' calendar; every other code returns without action.
    ''' </summary>
    Private Sub subHome_Key_Down(ByVal intTag As Integer)

        Dim intDoWork As Integer

        intDoWork = gudt項目Data(intTag).mintHome

        Select Case intDoWork
            Case 900
                Call subCalender_Syori()
                Exit Sub

            Case Else

        End Select


    End Sub

    ''' <summary>
    ''' Opens a calendar under the date combo that matches the active control's Tag: 4 for period
    ''' From and 5 for period To. The calendar preselects the date in the matching text box, and the
    ''' chosen date is written back through mclMCalender_Get.
    ''' </summary>
    Private Sub subCalender_Syori()

        Dim frmMC As mFrmMCalender
        Dim intTag As Integer

        frmMC = New mFrmMCalender

        With frmMC
            ' Setting values 1 to 7 map to Sunday through Saturday. Any other value leaves the
            ' calendar's default first day.
            Select Case gintIni週開始曜日
                Case 1
                    .mclMCalender1.FirstDayOfWeek = Day.Sunday
                Case 2
                    .mclMCalender1.FirstDayOfWeek = Day.Monday
                Case 3
                    .mclMCalender1.FirstDayOfWeek = Day.Tuesday
                Case 4
                    .mclMCalender1.FirstDayOfWeek = Day.Wednesday
                Case 5
                    .mclMCalender1.FirstDayOfWeek = Day.Thursday
                Case 6
                    .mclMCalender1.FirstDayOfWeek = Day.Friday
                Case 7
                    .mclMCalender1.FirstDayOfWeek = Day.Saturday
            End Select
            intTag = Me.ActiveControl.Tag

            Select Case intTag
                Case 4    '期間From
                    .Top = cbo期間From.Top + cbo期間From.Height + 1
                    .Left = cbo期間From.Left

                    ' Slashes are removed and the digits are reformatted as 0000/00/00 for IsDate.
                    ' For example, 12345678 becomes 1234/56/78, which is not a date, so
                    ' gintSTART_Date is preselected instead.
                    If IsDate(Format(CInt(Replace(txt期間From.Text, "/", "")), "0000/00/00")) Then
                        .mclMCalender1.SelectionEnd = Format(CInt(Replace(txt期間From.Text, "/", "")), "0000/00/00")
                    Else
                        .mclMCalender1.SelectionEnd = Format(gintSTART_Date, "0000/00/00")
                    End If

                    .Text = ("年月日の選択")

                Case 5    '期間To
                    .Top = cbo期間To.Top + cbo期間To.Height + 1
                    .Left = cbo期間To.Left

                    If IsDate(Format(CInt(Replace(txt期間To.Text, "/", "")), "0000/00/00")) Then
                        .mclMCalender1.SelectionEnd = Format(CInt(Replace(txt期間To.Text, "/", "")), "0000/00/00")
                    Else
                        .mclMCalender1.SelectionEnd = Format(gintSTART_Date, "0000/00/00")
                    End If

                    .Text = ("年月日の選択")

            End Select

            ' When the calendar's right edge would reach this form's width, the calendar is
            ' shifted left by its own width.
            If .Left + .Width >= Size.Width Then
                .Left -= .Width
            End If

            .ShowDialog()

            ' On confirmation the date is written back. On cancel, focus only moves past the
            ' matching text box.
            If frmMC.mblnOutFlag = True Then

                mclMCalender_Get(frmMC.mdtmOutDate)

            Else
                Select Case intTag

                    Case 4    '期間From
                        SelectNextControl(txt期間From, True, True, True, True)

                    Case 5  '期間To
                        SelectNextControl(txt期間To, True, True, True, True)

                End Select
            End If

        End With

        frmMC = Nothing

        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Reads the active control's Tag again, so focus must still be on the control that opened the
    ''' calendar. Dates are written as yyyy/MM/dd.
    ''' </summary>
    Private Sub mclMCalender_Get(ByVal dtmOutdate As Date)

        Select Case Me.ActiveControl.Tag

            Case 4
                txt期間From.Text = Format(dtmOutdate, "yyyy/MM/dd")
                SelectNextControl(txt期間From, True, True, True, True)

            Case 5
                txt期間To.Text = Format(dtmOutdate, "yyyy/MM/dd")
                SelectNextControl(txt期間To, True, True, True, True)

        End Select

    End Sub

    ''' <summary>
    ''' Keeps the active control's Tag in mintTag and folds 5 into 4, so period To uses item 4's
    ''' Home setting. The Home action runs only when that setting is above zero.
    ''' </summary>
    Public Sub subタグ処理()
        'ロケーション保持

        mintTag = Me.ActiveControl.Tag          'ロケーション保持

        If mintTag = 5 Then
            mintTag = 4
        End If

        If gudt項目Data(mintTag).mintHome > 0 Then
            Call subHome_Key_Down(mintTag)
        End If

    End Sub

    ''' <summary>
    ''' Adds a CD primary-key column and an NM column to gdtbTenpo, then fills the table for company
    ''' gintIni会社. fncGetTenpoNm depends on this key.
    ''' </summary>
    Private Sub subGetTenpoNM()
        Dim m_key(0) As DataColumn

        m_key(0) = gdtbTenpo.Columns.Add("CD", GetType(System.Int32))
        gdtbTenpo.PrimaryKey = m_key

        gdtbTenpo.Columns.Add("NM", GetType(System.String))

        With gobjTenpo
            .mintKAISYA = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbTenpo)

        End With

    End Sub

    ''' <summary>
    ''' Same layout for operators, with an Int64 code, filled through gobjTanto. fncGetTantoNm
    ''' searches this table.
    ''' </summary>
    Private Sub subGetTantoNM()
        Dim m_key(0) As DataColumn

        m_key(0) = gdtbTanto.Columns.Add("CD", GetType(System.Int64))
        gdtbTanto.PrimaryKey = m_key

        gdtbTanto.Columns.Add("NM", GetType(System.String))

        With gobjTanto
            .mintKAISYA = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbTanto)

        End With

    End Sub

    ''' <summary>
    ''' gobjSName serves several lists, so mintMain must be set before each fill; category 7 fills
    ''' this one.
    ''' </summary>
    Private Sub subGetDKubnNM()
        Dim m_key(0) As DataColumn

        m_key(0) = gdtbDKubn.Columns.Add("CD", GetType(System.Int64))
        gdtbDKubn.PrimaryKey = m_key

        gdtbDKubn.Columns.Add("NM", GetType(System.String))

        With gobjSName
            .mintKaisya = gintIni会社
            .mintMain = 7
            .fncSNAME_DataTable_Get_2(gdtbDKubn)

        End With
        ' After loading, the row with code 0 is deleted if it exists, so code 0 does not appear
        ' among the kubun names.
        Dim pkey(0) As Object
        Dim drw As DataRow

        pkey(0) = 0

        drw = gdtbDKubn.Rows.Find(pkey)
        If drw Is Nothing Then
        Else
            drw.Delete()
        End If
    End Sub

    ''' <summary>
    ''' Same layout for departments, filled through gobjBumon for the current company.
    ''' </summary>
    Private Sub subGetBumonNM()
        Dim m_key(0) As DataColumn

        m_key(0) = gdtbBumon.Columns.Add("CD", GetType(System.Int32))
        gdtbBumon.PrimaryKey = m_key

        gdtbBumon.Columns.Add("NM", GetType(System.String))

        With gobjBumon
            .mintKaisya = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbBumon)

        End With
    End Sub

    ''' <summary>
    ''' Same layout for makers, filled through gobjMaker for the current company.
    ''' </summary>
    Private Sub subGetMakerNM()
        Dim m_key(0) As DataColumn

        m_key(0) = gdtbMaker.Columns.Add("CD", GetType(System.Int32))
        gdtbMaker.PrimaryKey = m_key

        gdtbMaker.Columns.Add("NM", GetType(System.String))

        With gobjMaker
            .mintKaisya = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbMaker)

        End With
    End Sub

    ''' <summary>
    ''' Colours use shared-name category 8.
    ''' </summary>
    Private Sub subGetcolorNM()
        Dim m_key(0) As DataColumn

        m_key(0) = gdtbColor.Columns.Add("CD", GetType(System.Int32))
        gdtbColor.PrimaryKey = m_key

        gdtbColor.Columns.Add("NM", GetType(System.String))

        With gobjSName
            .mintKaisya = gintIni会社
            .mintMain = 8
            .fncSNAME_DataTable_Get_2(gdtbColor)

        End With
    End Sub


    ''' <summary>
    ''' Sizes use shared-name category 6.
    ''' </summary>
    Private Sub subGetSizeNM()
        Dim m_key(0) As DataColumn

        m_key(0) = gdtbSize.Columns.Add("CD", GetType(System.Int32))
        gdtbSize.PrimaryKey = m_key

        gdtbSize.Columns.Add("NM", GetType(System.String))

        With gobjSName
            .mintKaisya = gintIni会社
            .mintMain = 6
            .fncSNAME_DataTable_Get_2(gdtbSize)

        End With
    End Sub

    ''' <summary>
    ''' gblnERR_On starts True and only subTantoOk clears it. A cancel, an unknown operator or a
    ''' wrong password therefore leaves the error set for the key handler. When blnCheck is True, an
    ''' operator with a nonzero password must enter it in gobjPassWord.
    ''' </summary>
    Private Sub subGetTantoCd(ByVal blnCheck As Boolean)
        Dim lngCd As Long
        Dim blnTantoCheck As Boolean
        '担当者チェック
        gblnERR_On = True
        If gblnChk_Cancel = False Then

            ' The operator code is read from header slot 8. Slot 9 shows the operator's name or
            ' the not-registered text.
            lngCd = CntHP.mcntHP_NAME(8)

            gobjTanto.mintKAISYA = gintIni会社
            gobjTanto.mlngCD = lngCd
            blnTantoCheck = gobjTanto.fncTANTO_Check

            '担当者は存在する
            If blnTantoCheck = True Then
                If blnCheck = False Then
                    subTantoOk(lngCd)
                Else
                    If gobjTanto.mintPassWord = 0 Then
                        subTantoOk(lngCd)
                    Else
                        gobjPassWord.ShowDialog()
                        If gobjTanto.mintPassWord = gobjPassWord.mintPassWord Then
                            subTantoOk(lngCd)
                        Else
                            gobjCommDB.FncGET_MSG(32, 0)
                            MsgBox(gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, Nothing)
                            gblnERR_On = True
                            subHome_Key_Down(0)
                        End If
                    End If
                End If
            Else
                CntHP.mcntHP_NAME(9) = "担当者未登録"
                gblnERR_On = True
                subHome_Key_Down(0)
            End If
        End If
        ' The header is redrawn and the cancel flag cleared on every path, including the cancelled
        ' one.
        CntHP.mcntHP_Disp()
        gblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' Writes the accepted operator's code and name to the header, stores the operator and level in
    ''' globals, and clears the error flag.
    ''' </summary>
    Private Sub subTantoOk(ByVal lngTANTO As Long)
        CntHP.mcntHP_NAME(8) = Format(lngTANTO, "#0")
        CntHP.mcntHP_NAME(9) = gobjTanto.mstrTANTO_Name
        glngIni担当者 = lngTANTO
        gintIni担当Level = gobjTanto.mintLevel
        gblnERR_On = False
    End Sub


    ''' <summary>
    ''' Returns vbNullString when the code is not found, otherwise the NM text. It needs the primary
    ''' key set by subGetTantoNM.
    ''' </summary>
    Public Function fncGetTantoNm(ByVal intCd As Integer) As String

        Dim key(0) As Object
        Dim drwInDataRow As DataRow

        fncGetTantoNm = vbNullString

        key(0) = intCd
        drwInDataRow = gdtbTanto.Rows.Find(key)

        If drwInDataRow Is Nothing Then
            Exit Function
        Else
            fncGetTantoNm = drwInDataRow("NM").ToString
        End If

    End Function
    ''' <summary>
    ''' Same lookup on gdtbTenpo, which needs the key set by subGetTenpoNM.
    ''' </summary>
    Public Function fncGetTenpoNm(ByVal intCd As Integer) As String

        Dim key(0) As Object
        Dim drwInDataRow As DataRow

        fncGetTenpoNm = vbNullString

        key(0) = intCd
        drwInDataRow = gdtbTenpo.Rows.Find(key)

        If drwInDataRow Is Nothing Then
            Exit Function
        Else
            fncGetTenpoNm = drwInDataRow("NM").ToString
        End If

    End Function

    ''' <summary>
    ''' Reset drops all columns, keys and rows, so the schema can be rebuilt on every call. The
    ''' eight columns from S_DATE to JAN form the primary key, so two rows with the same eight
    ''' values cannot both be added. NEBK and TYPE are defined here but not written by fncSetData.
    ''' </summary>
    Private Sub sub売上履歴Columns作成()

        gdtb売上履歴.Reset()

        gdtb売上履歴.Clear()

        Dim m_key(7) As DataColumn

        m_key(0) = gdtb売上履歴.Columns.Add("S_DATE", GetType(System.Int32))
        m_key(1) = gdtb売上履歴.Columns.Add("TENPO", GetType(System.Int32))
        m_key(2) = gdtb売上履歴.Columns.Add("TANTO", GetType(System.Int32))
        m_key(3) = gdtb売上履歴.Columns.Add("KUBN", GetType(System.String))
        m_key(4) = gdtb売上履歴.Columns.Add("REGNO", GetType(System.Int32))
        m_key(5) = gdtb売上履歴.Columns.Add("DENP", GetType(System.Int32))
        m_key(6) = gdtb売上履歴.Columns.Add("GYO", GetType(System.Int32))
        m_key(7) = gdtb売上履歴.Columns.Add("JAN", GetType(System.Int64))

        gdtb売上履歴.Columns("S_DATE").DefaultValue = 0
        gdtb売上履歴.Columns("TENPO").DefaultValue = 0
        gdtb売上履歴.Columns("TANTO").DefaultValue = 0
        gdtb売上履歴.Columns("KUBN").DefaultValue = Nothing
        gdtb売上履歴.Columns("REGNO").DefaultValue = 0
        gdtb売上履歴.Columns("DENP").DefaultValue = 0
        gdtb売上履歴.Columns("GYO").DefaultValue = 0
        gdtb売上履歴.Columns("JAN").DefaultValue = 0

        gdtb売上履歴.PrimaryKey = m_key


        gdtb売上履歴.Columns.Add("NAME", GetType(System.String))
        gdtb売上履歴.Columns("NAME").DefaultValue = Nothing

        gdtb売上履歴.Columns.Add("KOSU", GetType(System.Decimal))
        gdtb売上履歴.Columns("KOSU").DefaultValue = 0
        gdtb売上履歴.Columns.Add("URKEI", GetType(System.Decimal))
        gdtb売上履歴.Columns("URKEI").DefaultValue = 0
        gdtb売上履歴.Columns.Add("NEBK", GetType(System.Decimal))
        gdtb売上履歴.Columns("NEBK").DefaultValue = 0

        gdtb売上履歴.Columns.Add("TYPE", GetType(System.Int32))
        gdtb売上履歴.Columns("TYPE").DefaultValue = 0

    End Sub


End Class
