' Partial form class for a customer sales history inquiry screen. It loads screen layout rows into
' the shared definition arrays, moves focus with the arrow and page keys, and forwards function
' keys to the CntFP panel. It looks up a customer either from a kana search dialog or from a
' scanned card number, and writes a CSV header and column titles before the detail rows. Handlers
' share global flags: gblnChk_Cancel tells the card-number LostFocus check to skip itself, and
' gblnERR_On stops Leave from recording the next control. Every status message is placed in
' CntFP.mcntFPstrMsg and then shown with cntsubFP_Disp(5).
Option Strict Off
Option Explicit On

Imports System.Text
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Xml
Imports System.Xml.Serialization
Imports clsCommDB.mclsCommDB.Base

Partial Public Class mFrmMT1005
    Inherits System.Windows.Forms.Form

    '/*****************************************************************************/
    '/*　定数定義                                                                 */
    '/*****************************************************************************/

    '/*****************************************************************************/
    '/*　変数定義                                                                 */
    '/*****************************************************************************/
    Dim mstr画面定義_File As String = "\INI\MT1005_顧客売上履歴問合せ.xml"
    Dim Shift_JIS As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")

    Private serializer As XmlSerializer = New XmlSerializer(GetType(XmlData))
    Dim mdecRec_Cnt As Decimal = Nothing, mdecRec_Cnt_M As Decimal = Nothing, mdecRec_Cnt_T As Decimal = Nothing
    '=========================================================================
    ' 機能: チェックボックス定義の配列に値を設定する
    ' 引数:第１引数 : チェックボックス定義  String()
    '       第２引数 : 設定値用インデックス  Integer
    '       
    ' 戻値: なし
    '          
    ' 備考:
    Private Sub subチェックボックス定義変換処理(ByVal strData() As String, ByVal intI As Integer)

        ' strData(0) is never read. The row needs at least 31 entries, because 30 is the
        ' highest index, or an IndexOutOfRangeException is thrown.
        Dim i As Integer
        i = intI
        ' Option Strict Off lets each string entry convert to the field's type at run time, so
        ' text that cannot convert (for example a blank entry for a numeric field) raises an
        ' exception. intI must also lie within the bounds of gudtチェックボックス項目Data.
        gudtチェックボックス項目Data(i).mintFlag = strData(1)
        gudtチェックボックス項目Data(i).mstrGbxNm = strData(2)
        gudtチェックボックス項目Data(i).mintLocationX = strData(3)
        gudtチェックボックス項目Data(i).mintLocationY = strData(4)

        gudtチェックボックス項目Data(i).mintSizeWidth = strData(5)
        gudtチェックボックス項目Data(i).mintSizeHeight = strData(6)
        gudtチェックボックス項目Data(i).mblnchkNm1Flag = strData(7)

        gudtチェックボックス項目Data(i).mintchkNm1_X = strData(8)
        gudtチェックボックス項目Data(i).mintchkNm1_Y = strData(9)
        gudtチェックボックス項目Data(i).mstrchkNm1 = strData(10)
        gudtチェックボックス項目Data(i).mblnchkNm2Flag = strData(11)

        gudtチェックボックス項目Data(i).mintchkNm2_X = strData(12)
        gudtチェックボックス項目Data(i).mintchkNm2_Y = strData(13)
        gudtチェックボックス項目Data(i).mstrchkNm2 = strData(14)
        gudtチェックボックス項目Data(i).mblnchkNm3Flag = strData(15)

        gudtチェックボックス項目Data(i).mintchkNm3_X = strData(16)
        gudtチェックボックス項目Data(i).mintchkNm3_Y = strData(17)
        gudtチェックボックス項目Data(i).mstrchkNm3 = strData(18)
        gudtチェックボックス項目Data(i).mblnchkNm4Flag = strData(19)

        gudtチェックボックス項目Data(i).mintchkNm4_X = strData(20)
        gudtチェックボックス項目Data(i).mintchkNm4_Y = strData(21)
        gudtチェックボックス項目Data(i).mstrchkNm4 = strData(22)
        gudtチェックボックス項目Data(i).mblnchkNm5Flag = strData(23)

        gudtチェックボックス項目Data(i).mintchkNm5_X = strData(24)
        gudtチェックボックス項目Data(i).mintchkNm5_Y = strData(25)
        gudtチェックボックス項目Data(i).mstrchkNm5 = strData(26)
        gudtチェックボックス項目Data(i).mblnchkNm6Flag = strData(27)

        gudtチェックボックス項目Data(i).mintchkNm6_X = strData(28)
        gudtチェックボックス項目Data(i).mintchkNm6_Y = strData(29)
        gudtチェックボックス項目Data(i).mstrchkNm6 = strData(30)

    End Sub
    '=========================================================================
    ' 機能: ラジオボックス定義の配列に値を設定する
    ' 引数: 第１引数 : ラジオボックス定義  String()
    '       第２引数 : 設定値用インデックス  Integer
    '       
    ' 戻値: なし
    '          
    ' 備考:
    Private Sub subラジオボックス定義変換処理(ByVal strData() As String, ByVal intI As Integer)

        ' Uses the same layout as the check box row: index 0 is ignored, indexes 1 to 30 fill the
        ' group box and six button entries, and a row shorter than 31 entries throws an
        ' IndexOutOfRangeException. Each value is converted implicitly to its field's type.
        Dim i As Integer
        i = intI
        gudtラジオボックス項目Data(i).mintFlag = strData(1)
        gudtラジオボックス項目Data(i).mstrGbxNm = strData(2)
        gudtラジオボックス項目Data(i).mintLocationX = strData(3)
        gudtラジオボックス項目Data(i).mintLocationY = strData(4)

        gudtラジオボックス項目Data(i).mintSizeWidth = strData(5)
        gudtラジオボックス項目Data(i).mintSizeHeight = strData(6)
        gudtラジオボックス項目Data(i).mblnchkNm1Flag = strData(7)

        gudtラジオボックス項目Data(i).mintchkNm1_X = strData(8)
        gudtラジオボックス項目Data(i).mintchkNm1_Y = strData(9)
        gudtラジオボックス項目Data(i).mstrchkNm1 = strData(10)
        gudtラジオボックス項目Data(i).mblnchkNm2Flag = strData(11)

        gudtラジオボックス項目Data(i).mintchkNm2_X = strData(12)
        gudtラジオボックス項目Data(i).mintchkNm2_Y = strData(13)
        gudtラジオボックス項目Data(i).mstrchkNm2 = strData(14)
        gudtラジオボックス項目Data(i).mblnchkNm3Flag = strData(15)

        gudtラジオボックス項目Data(i).mintchkNm3_X = strData(16)
        gudtラジオボックス項目Data(i).mintchkNm3_Y = strData(17)
        gudtラジオボックス項目Data(i).mstrchkNm3 = strData(18)
        gudtラジオボックス項目Data(i).mblnchkNm4Flag = strData(19)

        gudtラジオボックス項目Data(i).mintchkNm4_X = strData(20)
        gudtラジオボックス項目Data(i).mintchkNm4_Y = strData(21)
        gudtラジオボックス項目Data(i).mstrchkNm4 = strData(22)
        gudtラジオボックス項目Data(i).mblnchkNm5Flag = strData(23)

        gudtラジオボックス項目Data(i).mintchkNm5_X = strData(24)
        gudtラジオボックス項目Data(i).mintchkNm5_Y = strData(25)
        gudtラジオボックス項目Data(i).mstrchkNm5 = strData(26)
        gudtラジオボックス項目Data(i).mblnchkNm6Flag = strData(27)

        gudtラジオボックス項目Data(i).mintchkNm6_X = strData(28)
        gudtラジオボックス項目Data(i).mintchkNm6_Y = strData(29)
        gudtラジオボックス項目Data(i).mstrchkNm6 = strData(30)

    End Sub
    '=========================================================================
    ' 機能: 各項目定義の配列に値を設定する
    ' 引数: 第１引数 : 各項目定義  String()
    '       第２引数 : 設定値用インデックス  Integer
    '       
    ' 戻値: なし
    '          
    ' 備考:
    Private Sub sub各項目定義変換処理(ByVal strData() As String, ByVal intI As Integer)

        ' The row needs at least 19 entries, because 18 is the highest index read. Index
        ' 0 is unused.
        Dim i As Integer
        i = intI
        ' Each row fills one screen item definition. Later handlers in this form read several of
        ' these fields: TabStop, Home, Memo1 and InitFrom.
        gudt項目Data(i).mstrName = strData(1)
        gudt項目Data(i).mintFlag = strData(2)
        gudt項目Data(i).mintKey = strData(3)

        gudt項目Data(i).mintPosX = strData(4)
        gudt項目Data(i).mintPosY = strData(5)
        gudt項目Data(i).mintIndex = strData(6)
        ' A value of 0 here makes subTextBox_GotFocus skip the control and pass focus to the next
        ' one.
        gudt項目Data(i).mintTabStop = strData(7)

        ' A value greater than 0 lets the Home key call subHome_Key_Down for this item.
        gudt項目Data(i).mintHome = strData(8)
        gudt項目Data(i).mintOrder = strData(9)
        gudt項目Data(i).mintNoteFlag = strData(10)
        gudt項目Data(i).mstrNoteContents = strData(11)

        gudt項目Data(i).mintToTxtFlag = strData(12)
        ' txtカード番号_LostFocus writes this value back into the card number box when the box is left
        ' empty.
        gudt項目Data(i).mlngInitFrom = strData(13)
        gudt項目Data(i).mlngInitTo = strData(14)
        gudt項目Data(i).mintNnsMaxByte = strData(15)

        gudt項目Data(i).mintCopyFlag = strData(16)
        ' subTextBox_GotFocus shows this text in lblMemo1 when a focusable control gets focus.
        gudt項目Data(i).mstrMemo1 = strData(17)
        gudt項目Data(i).mstrMemo2 = strData(18)

    End Sub
    '=========================================================================
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

    ''' <summary>
    ''' Copies gFkey(1) to gFkey(24), one entry per key F1 to F24, before
    ''' the panel is drawn.
    ''' </summary>
    Private Sub subFkey_Function()
        Dim i As Integer
        For i = 1 To 24
            CntFP.mcntFPintF_FUNC(i) = gFkey(i)
        Next
        ' Display mode 1 is the normal panel. Holding Shift switches it to mode 2, and KeyUp
        ' switches it back to 1.
        CntFP.cntsubFP_Disp(1)
    End Sub
    Private Sub subTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intTag As Integer
        ' The Tag must hold a number, because it is used directly as an index into gudt項目Data. Tag
        ' 5 is mapped onto definition 4, so those two text boxes share one definition.
        intTag = CType(sender, System.Windows.Forms.TextBox).Tag
        If intTag = 5 Then intTag = 4
        If gudt項目Data(intTag).mintTabStop = 0 Then
            ' Setting the cancel flag before the focus jump stops txtカード番号_LostFocus from
            ' validating when focus only passes through a skipped control.
            gblnChk_Cancel = True
            SelectNextControl(ActiveControl, True, True, True, True)
        Else
            lblMemo1.Text = gudt項目Data(intTag).mstrMemo1
        End If
    End Sub
    Private Sub subTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' While an error is pending, the selection and gconCONTROL are left unchanged, so the
        ' control in error keeps its state.
        If gblnERR_On = True Then
            Exit Sub
        End If
        ' Records the control that is taking focus, so other handlers know where focus went.
        gconCONTROL = Me.ActiveControl
        CType(sender, System.Windows.Forms.TextBox).SelectionLength = 0
    End Sub
    Private Sub subTextBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        CType(sender, System.Windows.Forms.TextBox).SelectAll()
    End Sub

    Private Sub FrmMt1005_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim cntCONTROL_ID As Integer

        Select Case eventArgs.KeyCode
            Case System.Windows.Forms.Keys.ShiftKey
                CntFP.cntsubFP_Disp(2)

            Case System.Windows.Forms.Keys.F1 To System.Windows.Forms.Keys.F24
                ' Keys.F1 has the value 112, so subtracting 111 gives the key number: F1 becomes 1
                ' and F24 becomes 24. F1 and F3 are checked without moving focus, and F9 calls
                ' CntFP_cntFkey_Down directly. Every other function key first moves focus to the
                ' panel, which makes the current control's Leave and LostFocus run before the key
                ' is checked.
                Select Case eventArgs.KeyCode - 111
                    Case 1, 3
                        CntFP.cntFkey_Down_Chk(eventArgs.KeyCode - 111)
                    Case 9
                        CntFP_cntFkey_Down(9)
                    Case Else
                        CntFP.Focus()
                        CntFP.cntFkey_Down_Chk(eventArgs.KeyCode - 111)
                End Select
            Case System.Windows.Forms.Keys.Home
                ' Converts the control's Tag into an item index with integer division: tag 3 gives
                ' (3+1)\2 = 2, tag 4 gives 5\2 = 2, and tag 5 gives 3. CLng fails if the active
                ' control's Tag is not numeric.
                cntCONTROL_ID = (CLng(ActiveControl.Tag) + 1) \ 2
                If gudt項目Data(cntCONTROL_ID).mintHome > 0 Then
                    subHome_Key_Down(cntCONTROL_ID)
                End If

            Case System.Windows.Forms.Keys.Up
                ' Up and PageDown move focus backward, and Down and PageUp move it forward. Each
                ' of these keys sets the cancel flag first so that leaving a field this way does
                ' not trigger the card-number check.
                gblnChk_Cancel = True

                SelectNextControl(ActiveControl, False, True, True, True)

            Case System.Windows.Forms.Keys.Down

                gblnChk_Cancel = True
                SelectNextControl(ActiveControl, True, True, True, True)

            Case System.Windows.Forms.Keys.PageUp
                gblnChk_Cancel = True
                SelectNextControl(ActiveControl, True, True, True, True)
            Case System.Windows.Forms.Keys.PageDown
                gblnChk_Cancel = True
                SelectNextControl(ActiveControl, False, True, True, True)
        End Select
    End Sub
    Private Sub FrmMt1005_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp

        Select Case eventArgs.KeyCode
            Case System.Windows.Forms.Keys.ShiftKey
                CntFP.cntsubFP_Disp(1)
        End Select
        ' Marks every key release as handled, not only Shift.
        eventArgs.Handled = True
    End Sub

    '******************************************************************************
    ' 機能　: "カナ"検索ボタンを押された場合の処理
    '******************************************************************************************************
    Private Sub btnカナ検索_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnカナ検索.Click
        Dim lng顧客コード, lngカードコード As Long

        Dim frmR As New frm顧客リスト
        ' The trimmed kana text is passed as the search key, and ShowDialog blocks until the list
        ' closes.
        frmR.フリガナ = txtフリガナ.Text.Trim
        frmR.位置 = Me
        frmR.ShowDialog()

        lng顧客コード = frmR.顧客コード
        lngカードコード = frmR.カードコード

        ' A customer code of 0 means no customer was chosen. The dialog is disposed and focus
        ' moves on, with the cancel flag set so no check runs.
        If lng顧客コード = 0 Then
            frmR.Dispose()
            frmR = Nothing
            gblnChk_Cancel = True
            SelectNextControl(ActiveControl, True, True, True, True)
            Exit Sub
        End If
        ' The "#0" format always gives at least one digit, so a code of 1234 becomes "1234" and 0
        ' becomes "0". The customer details are loaded only after the dialog has been disposed.
        txt顧客番号.Text = Format(lng顧客コード, "#0")
        txtカード番号.Text = Format(lngカードコード, "#0")
        txtフリガナ.Text = frmR.カナ名

        frmR.Dispose()
        frmR = Nothing
        sub顧客情報取得(False)

    End Sub
    Private Sub txtフリガナ_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtフリガナ.Enter
        ' Sets the shared cancel flag that txtカード番号_LostFocus reads to skip its card check. The
        ' mouse click handler below does the same.
        gblnChk_Cancel = True
    End Sub
    Private Sub txtフリガナ_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtフリガナ.MouseClick
        gblnChk_Cancel = True
    End Sub

    Private Sub lblポイントValue_Click(sender As System.Object, e As System.EventArgs) Handles lblポイントValue.Click

    End Sub

    Private Sub txtフリガナ_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtフリガナ.TextChanged

    End Sub

    Private Sub txtカード番号_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtカード番号.LostFocus
        Dim strERR_Msg As String = ""

        ' Clears the error flag and records the control taking focus before any check. If gobjKmf
        ' is not set, the handler leaves early and skips the flag resets at the end.
        gblnERR_On = False
        gconCONTROL = Me.ActiveControl

        If gobjKmf Is Nothing = True Then Exit Sub

        With gobjKmf
            ' Nothing is checked when the cancel flag is set or the box already reports an input
            ' error.
            If gblnChk_Cancel = True Or txtカード番号.NnsErrValue = True Then

            ElseIf txtカード番号.Text = vbNullString Then
                '顧客コードが設定されていない場合のエラー
                txtカード番号.Text = Format(gudt項目Data(C_カード番号).mlngInitFrom, "#0")
                ' An empty box is refilled with the item's default value from mlngInitFrom and
                ' counts as an error, so the next Leave does not update gconCONTROL.
                gblnERR_On = True
            Else
                With gobj顧客JAN
                    ' The box text converts implicitly to the JAN input and must be numeric.
                    ' Fnc顧客ラベル処理 validates it and, when it succeeds, returns the normalised code
                    ' in mlngOutJAN, which replaces the box text.
                    .mlngInJAN = txtカード番号.Text
                    .mintKYAKU_Label_CD = gintKYAKU_Lable_CD

                    If .Fnc顧客ラベル処理() = True Then
                        txtカード番号.Text = Format(.mlngOutJAN, "#0")
                        strERR_Msg = ""
                        CntFP.mcntFPstrMsg = strERR_Msg
                        CntFP.cntsubFP_Disp(5)

                        ' Resets the customer request buffer to a single element before it is
                        ' filled with the company and the card code for fnc顧客_get2.
                        ReDim gobjKmf.mudtKMF(0)
                        gobjKmf.mudtKMF(0).mintKAISYA = gintIni会社
                        gobjKmf.mudtKMF(0).mlngCCD = txtカード番号.Text

                        ' Comparing with Nothing means comparing with 0, so a card code of 0 skips
                        ' the customer lookup.
                        If gobjKmf.mudtKMF(0).mlngCCD <> Nothing Then

                            ' When the lookup succeeds, the customer number box is filled from the
                            ' result and the full customer details are loaded.
                            If gobjKmf.fnc顧客_get2() = True Then
                                txt顧客番号.Text = Format(gobjKmf.mudtKMF(0).mlngCD, "#0")
                                sub顧客情報取得(False)
                            Else
                                '顧客検索で、該当なしエラーの取消しと管理者あり不可の場合の顧客番号表示を有効化

                                '=============================================================
                                '2006.08.16 顧客検索方法の新型を追加
                                If gobjCommDB.FncGET_MSG(122, 86) = True Then
                                    ' Builds the "not found" message from the item name, the card
                                    ' code padded with spaces (1234 becomes " 1234 ") and the
                                    ' second message text. The screen is then cleared whether or
                                    ' not that message could be loaded.
                                    CntFP.mcntFPstrMsg = gudt項目Data(C_カード番号).mstrName & Format(gobjKmf.mudtKMF(0).mlngCCD, " #0 ") & gobjCommDB.mstrMsg_2
                                    CntFP.cntsubFP_Disp(5)
                                    txtカード番号.Focus()
                                End If

                                Call sub画面初期化()
                                '=============================================================

                                '2006.08.16組み込み完了

                            End If

                        End If
                    Else
                        ' Turns the label check's error code into a message: 1 is a digit count
                        ' error, 2 a check digit error, 3 means not a customer label code, and 4 a
                        ' numeric error. Any other code gives an empty message. The text is then
                        ' selected so it can be typed over.
                        Select Case gobj顧客JAN.mintErr_CD
                            Case 1
                                strERR_Msg = "桁数エラーです。"
                            Case 2
                                strERR_Msg = "チェックディジットエラーです。"
                            Case 3
                                strERR_Msg = "顧客ラベルコードではありません。"

                            Case 4
                                strERR_Msg = "数値エラーです。"
                            Case Else
                                strERR_Msg = ""
                        End Select
                        CntFP.mcntFPstrMsg = strERR_Msg
                        CntFP.cntsubFP_Disp(5)
                        txtカード番号.SelectAll()
                        txtカード番号.Focus()
                    End If
                End With
            End If
        End With
        ' After every path except the early exit, the cancel flag is set to the box's own error
        ' state, so it stays raised only while the box reports an error.
        gblnFromTo = False
        gblnChk_Cancel = txtカード番号.NnsErrValue
    End Sub


    '=========================================================================
    ' 機能: ＣＳＶ書出処理
    ' 引数: なし
    '       
    '       
    ' 戻値: なし
    '          
    ' 備考:
    Private Sub subＣＳＶ書出処理()
        Dim strFilePath_Get As String
        Dim intMsgBoxResult_Get As Integer

        'ダイアログ表示
        With gobjCommDB
            ' Shows message 26 on the panel before the save dialog opens.
            If .FncGET_MSG(26, 26) = True Then CntFP.mcntFPstrMsg = .mstrMsg_1
        End With
        CntFP.cntsubFP_Disp(5)
        gobjCommDB.mstrCSV_Write_Title = Replace(Replace(gHeaderTitle, "　", ""), " ", "") & "ＣＳＶ書出し"  'タイトルバー文言設定

        '----------------------------------------------------------------------
        '2006.07.13 INI設定対応
        '----------------------------------------------------------------------
        'データの初期化
        If gintIniCSV_WRITE_Last = 1 Then
            ' When the INI setting is 1, the dialog starts in the last folder used; otherwise it
            ' starts in the configured default path.
            gobjCommDB.mstrCSV_Write_Path = gstrIniCSV_WRITE_PATHLast
        Else
            gobjCommDB.mstrCSV_Write_Path = gstrIniCSV_WRITE_PATH
        End If
        '----------------------------------------------------------------------

        gobjCommDB.mstrCSV_Write_Name = Replace(Replace(gHeaderTitle, "　", ""), " ", "") & "_" & gstrPGMID & ".csv"  'デフォルトファイル名設定
        gobjCommDB.mstrCSV_Write_Filter = "CSVファイル(*.csv)|*.CSV"    '保存ファイルフィルタの設定
        gobjCommDB.mstrCSV_Write_Filter_Chk = ".CSV"                    '保存ファイルフィルタの設定
        ' Shows the save dialog and sets the chosen file name and a status code. Only status 0
        ' goes on to writing; 1 and 2 show messages 21 and 22, and any other value shows message
        ' 20.
        gobjCommDB.pfcCSV_Write_Main()                'ＣＳＶファイル書出処理（ファイル名の取得処理）
        strFilePath_Get = gobjCommDB.mstrCSV_Write_File_Name
        intMsgBoxResult_Get = gobjCommDB.mintCSV_Write_Status
        Select Case intMsgBoxResult_Get
            Case 0
                If fncCSV_Write_Head() = True Then
                    ' The header, the column titles and then the item rows are written in that
                    ' order, and each write runs only if the one before it succeeded. The
                    ' completion message and the saved last-used path are set only when all three
                    ' succeed.
                    If fncCSV_Write_Item() = True Then

                        With gobjCommDB
                            If .FncGET_MSG(27, 27) = True Then CntFP.mcntFPstrMsg = .mstrMsg_1
                        End With
                        CntFP.cntsubFP_Disp(5)


                        '----------------------------------------------------------------------
                        '2006.07.13 INI設定対応
                        '----------------------------------------------------------------------
                        '出力パス（ラスト）
                        gstrIniCSV_WRITE_PATHLast = gobjCommDB.mstrCSV_Write_Path

                    End If
                End If

            Case 1      '９（キャンセル）が押された時
                With gobjCommDB
                    If .FncGET_MSG(21, 21) = True Then CntFP.mcntFPstrMsg = .mstrMsg_1
                End With
                CntFP.cntsubFP_Disp(5)
            Case 2      '-1が押された時
                With gobjCommDB
                    If .FncGET_MSG(22, 22) = True Then CntFP.mcntFPstrMsg = .mstrMsg_1
                End With
                CntFP.cntsubFP_Disp(5)
            Case Else   '上記以外のエラー発生時
                With gobjCommDB
                    If .FncGET_MSG(20, 20) = True Then CntFP.mcntFPstrMsg = .mstrMsg_1
                End With
                CntFP.cntsubFP_Disp(5)

        End Select

    End Sub

    '=========================================================================
    ' 機能: ＣＳＶデータの書出（ヘッダー情報）
    ' 引数: なし
    '       
    ' 戻値: なし
    '          
    ' 備考:
    Private Function fncCSV_Write_Head() As Boolean
        ' The first CSV line is the title without spaces plus the program ID in brackets, for
        ' example "顧客売上履歴(ABC)" followed by CR LF.
        Dim strCSV_Write_Item_Get As String = Replace(Replace(gHeaderTitle, "　", ""), " ", "") & "(" & gstrPGMID & ")" & vbCrLf   'CSVデータの項目
        ' If the header write fails, a message box shows message 20 and False is returned, so the
        ' caller writes no title or item rows and shows no completion message.
        If gobjCommDB.pfcCSV_Write_Item(gstrPGMID, False, strCSV_Write_Item_Get) = True Then
            If fncCSV_Write_Title() = True Then
                fncCSV_Write_Head = True
            Else
                fncCSV_Write_Head = False
            End If
        Else
            With gobjCommDB
                If .FncGET_MSG(20, 20) = True Then
                    MsgBox(.mstrMsg_1)
                End If
            End With
            fncCSV_Write_Head = False
        End If
    End Function
    '=========================================================================
    ' 機能: ＣＳＶデータの書出（明細見出し情報）
    ' 引数: なし
    '       
    ' 戻値: なし
    '          
    ' 備考:
    Private Function fncCSV_Write_Title() As Boolean
        Dim strCSV_Write_Item_Get_Title As String = Nothing

        ' Always produces 12 columns: the two fixed customer columns followed by ten names taken
        ' from header definition 1. An empty name still leaves an empty column, so the column
        ' count does not change.
        strCSV_Write_Item_Get_Title = "顧客番号,顧客名," & _
            gudt帳票ヘッダー項目Data(1).mstrHeaderNm1 & "," & _
            gudt帳票ヘッダー項目Data(1).mstrHeaderNm2 & "," & _
            gudt帳票ヘッダー項目Data(1).mstrHeaderNm3 & "," & _
            gudt帳票ヘッダー項目Data(1).mstrHeaderNm4 & "," & _
            gudt帳票ヘッダー項目Data(1).mstrHeaderNm5 & "," & _
            gudt帳票ヘッダー項目Data(1).mstrHeaderNm6 & "," & _
            gudt帳票ヘッダー項目Data(1).mstrHeaderNm7 & "," & _
            gudt帳票ヘッダー項目Data(1).mstrHeaderNm8 & "," & _
            gudt帳票ヘッダー項目Data(1).mstrHeaderNm9 & "," & _
            gudt帳票ヘッダー項目Data(1).mstrHeaderNm10
        ' The second argument is True here and False in the header write. A failure shows message
        ' 20 in a message box, and the False result makes fncCSV_Write_Head return False as well.
        If gobjCommDB.pfcCSV_Write_Item(gstrPGMID, True, strCSV_Write_Item_Get_Title) = True Then
            fncCSV_Write_Title = True
        Else
            With gobjCommDB
                If .FncGET_MSG(20, 20) = True Then
                    MsgBox(.mstrMsg_1)
                End If
            End With
            fncCSV_Write_Title = False
        End If
    End Function

End Class
