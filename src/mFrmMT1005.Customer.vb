' Loads one customer record by number, shows its fields on the form, and exports a PDF through the
' shared export routine, reporting the result in the message panel. The customer-number box runs
' the lookup on Enter and checks it again on LostFocus. Both paths first put a new one-element
' record array with company and code into gobjKmf.mudtKMF, then call fncGetKMF. sub顧客情報取得 then
' fills the labels, loads history and sets function key 10 in gFkey before subFkey_Function
' applies it. Global flags gblnChk_Cancel and gblnERR_On carry the outcome between these handlers.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class mFrmMT1005
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One String per screen or report item, named after the form's controls and labels; every
    ''' field starts as Nothing until assigned.
    ''' </summary>
    Public Structure XmlData
        Dim Xml名称 As String
        Dim Xmlタイトル As String
        Dim Xml顧客番号 As String
        Dim Xmlフリガナ As String
        Dim Xmlカナ検索 As String
        Dim Xml期間 As String
        Dim Xmlグループ1 As String
        Dim Xml顧客名 As String
        Dim Xml生年月日 As String
        Dim Xml年齢 As String
        Dim Xml電話番号 As String
        Dim Xml携帯番号 As String
        Dim Xml住所 As String
        Dim Xml郵便番号 As String
        Dim Xml性別 As String
        Dim Xml住所1 As String
        Dim Xml住所2 As String
        Dim Xml住所3 As String
        Dim Xmlメール As String
        Dim Xmlグループ2 As String
        Dim Xml入会日付 As String
        Dim Xml加入店舗 As String
        Dim Xml担当者 As String
        Dim Xml売掛 As String
        Dim Xml締日 As String
        Dim Xml履歴 As String
        Dim Xml結婚 As String
        Dim Xml職業 As String
        Dim Xmlランク As String
        Dim XmlDM発行 As String
        Dim Xml自由区分1 As String
        Dim Xml自由区分2 As String
        Dim Xml自由区分3 As String
        Dim Xml自由区分4 As String
        Dim Xml自由区分5 As String
        Dim Xml自由区分6 As String
        Dim Xmlポイント As String
        Dim Xmlカード番号 As String
        Dim Xmlグループ3 As String
        Dim Xml備考 As String
        Dim Xml買物履歴 As String
        Dim XmlField01 As String
        Dim XmlField02 As String
        Dim XmlField03 As String
        Dim XmlField04 As String
        Dim XmlField05 As String
        Dim XmlField06 As String
        Dim XmlField07 As String
        Dim XmlField08 As String
        Dim XmlField09 As String
        Dim XmlField10 As String
        Dim XmlField11 As String
        Dim XmlField12 As String
        Dim XmlField13 As String
        Dim XmlField14 As String
        Dim XmlField15 As String
        Dim Xml本年見出し As String
        Dim Xml前年見出し As String
        Dim Xml月01 As String
        Dim Xml月02 As String
        Dim Xml月03 As String
        Dim Xml月04 As String
        Dim Xml月05 As String
        Dim Xml月06 As String
        Dim Xml月07 As String
        Dim Xml月08 As String
        Dim Xml月09 As String
        Dim Xml月10 As String
        Dim Xml月11 As String
        Dim Xml月12 As String
        Dim Xml当月買上額 As String
        Dim Xml当月点数 As String
        Dim Xml当期買上額 As String
        Dim Xml当期点数 As String
        Dim Xml累計買上額 As String
        Dim Xml累計点数 As String
        Dim Xml最終日Data As String
        Dim Xml最終買上日 As String
        Dim Xml最終買上額 As String
        Dim Xml売掛情報 As String
        Dim Xml売掛残高 As String
        Dim Xml過去Point As String
        Dim Xml現在Point As String
        Dim Xml累計Point As String
        Dim Xmlチェック1 As String
        Dim Xmlチェック2 As String
        Dim Xmlラジオ1 As String
        Dim Xmlラジオ2 As String
        Dim Xmlラジオ3 As String
        Dim Xml帳票ヘッダーA As String
        Dim Xml帳票ヘッダーB As String
        Dim Xml帳票ヘッダーC As String
        Dim Xml帳票ヘッダーD As String
        Dim Xmlプリンター As String
    End Structure

    ''' <summary>
    ''' Looks up the record only when the customer-number item has mintFlag = 1. It then returns
    ''' False only if fnc顧客_get fails. Callers here pass 0 and put the real code in
    ''' mudtKMF(0).mlngCD first.
    ''' </summary>
    Public Function fncGetKMF(ByVal lngCd As Long) As Boolean

        If gudt項目Data(C_顧客番号).mintFlag = 1 Then    '顧客CDチェック？
            gobjKmf.mintKaisya = gintIni会社
            gobjKmf.mlngCd = lngCd
            '顧客情報取得
            If gobjKmf.fnc顧客_get = False Then Return False
        End If

        ' When the check flag is off, no lookup runs and the result is True, so callers show
        ' whatever mudtKMF(0) holds, which is only company and code.
        Return True

    End Function


    ''********************************************************************************
    ''* 処理概要   : 顧客番号テキストのＩＤダブルクリックイベント
    ''* 引数       :
    ''* 戻り値     :
    ''* 備考       : 項目説明を参照モードで表示する
    ''********************************************************************************
    Private Sub txt顧客番号_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt顧客番号.DoubleClick

        'タグ処理
        subタグ処理()

    End Sub

    ''********************************************************************************
    ''* 処理概要   : 顧客番号テキストのＩＤロストフォーカスイベント
    ''* 引数       :
    ''* 戻り値     :
    ''* 備考       :
    ''********************************************************************************
    Private Sub txt顧客番号_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt顧客番号.LostFocus

        'エラーフラグＯＦＦ
        gblnERR_On = False
        ' Set before the early exit, so the function-key panel tracks this control even when no
        ' customer object exists.
        gconCONTROL = Me.ActiveControl  'Ｆキーパネル切り替えのため

        'オブジェクト未生成の場合は抜ける
        If gobjKmf Is Nothing Then
            ' Leaving here also skips the resets of gblnFromTo and gblnChk_Cancel at the end.
            Exit Sub
        End If

        'キャンセル？
        If gblnChk_Cancel = True Or txt顧客番号.NnsErrValue = True Then

        ElseIf txt顧客番号.Text = Nothing Then
            '値が無い場合、[一覧from項目]に掛け合わす
            txt顧客番号.Text = VB.Format(gudt項目Data(C_顧客番号).mlngInitFrom, "#0")
            ' A blank box gets the list's default start value, such as 1 giving "1", and the error
            ' flag is raised though no lookup ran.
            gblnERR_On = True

        Else
            'データ取得
            gobjKmf.mudtKMF = New clsKMF.mclsKMF.Data(0) {}
            gobjKmf.mudtKMF(0).mintKAISYA = gintIni会社
            ' CLng converts the typed text, while the Enter path uses Val, which turns text like
            ' "abc" into 0.
            gobjKmf.mudtKMF(0).mlngCD = CLng(txt顧客番号.Text)

            'データ取得
            If gobjKmf.mudtKMF(0).mlngCD <> 0 Then
                If Not fncGetKMF(0) Then

                    ' The not-found message is shown only if message 122/86 exists; the screen
                    ' reset and error flag below happen either way.
                    If gobjCommDB.FncGET_MSG(122, 86) = True Then
                        ' The message is item name, code with a trailing space, then the message's
                        ' second part, e.g. name & "123 " & text.
                        CntFP.mcntFPstrMsg = gudt項目Data(C_顧客番号).mstrName & VB.Format(gobjKmf.mudtKMF(0).mlngCD, "#0 ") & gobjCommDB.mstrMsg_2
                        CntFP.cntsubFP_Disp(5)
                        txt顧客番号.Focus()
                    End If

                    sub画面初期化()
                    gblnERR_On = True
                End If
            End If
        End If

        '一覧機能のfrom、to設定
        gblnFromTo = False
        'キャンセルかのフラグ設定
        gblnChk_Cancel = txt顧客番号.NnsErrValue
    End Sub

    ''********************************************************************************
    ''* 処理概要   : 顧客番号テキストのＥｎｔｅｒキーイベント処理
    ''* 引数       : e:イベントステータス
    ''* 戻り値     : なし
    ''* 解説       : 顧客番号でデータを取得する
    ''*
    ''* 備考       :
    ''********************************************************************************
    Private Sub txt顧客番号_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt顧客番号.KeyDown
        ' Only Enter triggers a lookup; other keys pass through.
        If e.KeyCode = Keys.Enter Then
            ' Blank or non-numeric text gives Val = 0, so the cancel flag is set instead and the
            ' next LostFocus takes its empty branch.
            If Val(txt顧客番号.Text) = 0 Then

                gblnChk_Cancel = True
            Else
                ' True copies the record's card number into the card box.
                sub顧客情報取得(True)
            End If
        End If
    End Sub

    Private Sub lbl顧客番号_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl顧客番号.MouseClick
        ' Tag processing runs only when the item's mintToTxtFlag is not 1.
        If gudt項目Data(C_顧客番号).mintToTxtFlag <> 1 Then
            'タグ処理
            subタグ処理()
        End If
    End Sub

    '顧客情報の取得と画面への展開
    Public Sub sub顧客情報取得(ByVal blnカード As Boolean)
        'データ取得（顧客）
        gobjKmf.mudtKMF = New clsKMF.mclsKMF.Data(0) {}
        gobjKmf.mudtKMF(0).mintKAISYA = gintIni会社
        ' Val accepts blank or non-numeric text as 0 instead of throwing.
        gobjKmf.mudtKMF(0).mlngCD = CLng(Val(txt顧客番号.Text))

        ' Kept even when the lookup fails, because the not-found message below formats glngKyaku.
        glngKyaku = gobjKmf.mudtKMF(0).mlngCD

        If fncGetKMF(0) Then
            '
            If blnカード = True Then
                ' On the Enter path the card box is overwritten from the record found by code.
                txtカード番号.Text = VB.Format(gobjKmf.mudtKMF(0).mlngCCD, "#0")
            Else
                ' Otherwise the record is replaced by a lookup keyed on the card box, and the
                ' labels below come from that second lookup.
                gobjKmf.mudtKMF = New clsKMF.mclsKMF.Data(0) {}
                gobjKmf.mudtKMF(0).mintKAISYA = gintIni会社
                gobjKmf.mudtKMF(0).mlngCCD = CLng(txtカード番号.Text)
                gobjKmf.fnc顧客_get2()
            End If

            txtフリガナ.Text = VB.Trim(gobjKmf.mudtKMF(0).mstrKANA) '2003/06/20 Space
            lbl顧客名Value.Text = VB.Trim(gobjKmf.mudtKMF(0).mstrNM) '2003/06/20 Space
            gstrKyakuNm = gobjKmf.mudtKMF(0).mstrNM
            ' Dates are stored as yyyymmdd integers, so 19800115 formats as "1980/01/15".
            lbl生年月日Value.Text = VB.Format(gobjKmf.mudtKMF(0).mintTYMD, "0000/00/00")
            ' Age runs from birth date to the system date; Fnc日付範囲取得 must run before mint年齢年 is
            ' read.
            gobj日付管理.mintStartDate = gobjKmf.mudtKMF(0).mintTYMD
            gobj日付管理.mintEndDate = gobjCommDB.mintSYSDATE
            gobj日付管理.Fnc日付範囲取得()
            lbl年齢Value.Text = VB.Format(gobj日付管理.mint年齢年, "#0") & Space(1) & "歳"
            lbl電話番号Value.Text = VB.Trim(gobjKmf.mudtKMF(0).mstrTEL) '2003/06/20 Space
            lbl携帯番号Value.Text = VB.Trim(gobjKmf.mudtKMF(0).mstrKEITAI) '2003/06/20 Space
            lbl郵便番号Value.Text = VB.Trim(gobjKmf.mudtKMF(0).mstrZIPCD) '2003/06/20 Space
            ' Sex code 1 shows 女, 2 shows 男, anything else shows ？.
            If gobjKmf.mudtKMF(0).mintSEX = 1 Then
                lbl性別Value.Text = "女"
            ElseIf gobjKmf.mudtKMF(0).mintSEX = 2 Then
                lbl性別Value.Text = "男"
            Else
                lbl性別Value.Text = "？"
            End If

            lbl住所1Value.Text = VB.Trim(gobjKmf.mudtKMF(0).mstrADDR1) '2004/04/15
            lbl住所2Value.Text = VB.Trim(gobjKmf.mudtKMF(0).mstrADDR2) '2004/04/15
            lbl住所3Value.Text = VB.Trim(gobjKmf.mudtKMF(0).mstrADDR3) '2004/04/15

            lblメールValue.Text = VB.Trim(gobjKmf.mudtKMF(0).mstrMAIL) '2003/06/20 Space
            lbl入会日付Value.Text = VB.Format(gobjKmf.mudtKMF(0).mintNYUKAI, "0000/00/00")
            lbl加入店舗Value.Text = fncGetTenpoNm(gobjKmf.mudtKMF(0).mintTENPO)

            lbl担当者Value.Text = fncGetTantoNm(gobjKmf.mudtKMF(0).mintTANTO)
            '2004.02.03
            If gobjKmf.mudtKMF(0).mintKAKFLG = 0 Then
                lbl売掛Value.Text = "する"
            Else
                lbl売掛Value.Text = "しない"
            End If

            lbl締日Value.Text = VB.Format(gobjKmf.mudtKMF(0).mintSIME1, "#0")

            If gobjKmf.mudtKMF(0).mintMEIFLG = 0 Then
                lbl履歴Value.Text = "する"
            Else
                lbl履歴Value.Text = "しない"
            End If

            ' Marriage code 1 is 既婚, 2 is 未婚, and other values show ？.
            If gobjKmf.mudtKMF(0).mintMARR = 1 Then
                lbl結婚Value.Text = "既婚"
            ElseIf gobjKmf.mudtKMF(0).mintMARR = 2 Then
                lbl結婚Value.Text = "未婚"
            Else
                lbl結婚Value.Text = "？"
            End If

            lbl職業Value.Text = VB.Format(gobjKmf.mudtKMF(0).mintSYKGYO, "#0")
            lblランクValue.Text = VB.Format(gobjKmf.mudtKMF(0).mintRANK, "#0")

            If gobjKmf.mudtKMF(0).mintDMFLG = 0 Then
                lblDM発行Value.Text = "する"
            Else
                lblDM発行Value.Text = "しない"
            End If

            ' Each free category code becomes its name, looked up under its own category constant.
            lbl自由区分1Value.Text = FncSname_Nm_Get1(C_SUB_自由区分1, gobjKmf.mudtKMF(0).mintSKUBN1)
            lbl自由区分2Value.Text = FncSname_Nm_Get1(C_SUB_自由区分2, gobjKmf.mudtKMF(0).mintSKUBN2)
            lbl自由区分3Value.Text = FncSname_Nm_Get1(C_SUB_自由区分3, gobjKmf.mudtKMF(0).mintSKUBN3)
            lbl自由区分4Value.Text = FncSname_Nm_Get1(C_SUB_自由区分4, gobjKmf.mudtKMF(0).mintSKUBN4)
            lbl自由区分5Value.Text = FncSname_Nm_Get1(C_SUB_自由区分5, gobjKmf.mudtKMF(0).mintSKUBN5)
            lbl自由区分6Value.Text = FncSname_Nm_Get1(C_SUB_自由区分6, gobjKmf.mudtKMF(0).mintSKUBN6)
            lbl備考Value.Text = VB.Trim(gobjKmf.mudtKMF(0).mstrMEMO) '2003/06/20 Space
            ' Points get thousands separators, e.g. 12345 shows as "12,345".
            lblポイントValue.Text = VB.Format(gobjKmf.mudtKMF(0).mintPOINT, "#,##0")
            ' Function key 10 (実績) is enabled only while a customer is loaded, unless the
            ' history finds nothing. subFkey_Function applies the change.
            gFkey(10) = True

            ' History is loaded after F10 is set, before subFkey_Function applies the keys.
            Call sub履歴情報取得()

            dgv履歴.Focus()

            ' Clears any earlier error text from the message panel.
            CntFP.mcntFPstrMsg = ""
            CntFP.cntsubFP_Disp(5)
            ' Focus is set again after the message panel is redrawn.
            dgv履歴.Focus()

            subFkey_Function()

        Else

            ' No customer found, so F10 is turned off and applied at once.
            gFkey(10) = False

            subFkey_Function()

            ' Unlike LostFocus, the cancel flag and screen reset here happen only when message
            ' 122/86 exists.
            If gobjCommDB.FncGET_MSG(122, 86) = True Then
                CntFP.mcntFPstrMsg = gudt項目Data(C_顧客番号).mstrName & VB.Format(glngKyaku, "#0 ") & gobjCommDB.mstrMsg_2
                CntFP.cntsubFP_Disp(5)
                gblnChk_Cancel = True

                sub画面初期化()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Fills the export settings, runs pfcCSV_Write_Main, and returns its status. Status 0, 1, 2
    ''' and any other value show messages 29, 21, 23 and 20.
    ''' </summary>
    Private Function subPDFFile_Out() As Integer

        '----- CSV 書き出し ADD START 2011/05/12 -----
        gobjCommDB.mstrCSV_Write_Title = VB.Replace(VB.Replace(gHeaderTitle, "　", ""), " ", "") & "ＰＤＦ書出し"
        gobjCommDB.mstrCSV_Write_Path = gstrIniPDF_PATH
        gobjCommDB.mstrCSV_Write_Name = VB.Replace(VB.Replace(gHeaderTitle, "　", ""), " ", "") & "_" & gstrPGMID & ".PDF"
        ' The filter uses the standard file-dialog "description|pattern" format.
        gobjCommDB.mstrCSV_Write_Filter = "PDFファイル(*.pdf)|*.PDF"
        gobjCommDB.mstrCSV_Write_Filter_Chk = ".PDF"

        gobjCommDB.pfcCSV_Write_Main()

        Dim intStatus As Integer

        With gobjCommDB
            ' Status is read only after pfcCSV_Write_Main has returned.
            intStatus = gobjCommDB.mintCSV_Write_Status     'ADD 2011/05/24
            Select Case intStatus
                Case 0
                    ' If the message is missing, the panel is still redrawn with its previous
                    ' text.
                    If .FncGET_MSG(29, 29) = True Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    CntFP.cntsubFP_Disp(5)

                Case 1
                    If .FncGET_MSG(21, 21) = True Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    CntFP.cntsubFP_Disp(5)
                Case 2
                    If .FncGET_MSG(23, 23) = True Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    CntFP.cntsubFP_Disp(5)

                Case Else
                    If .FncGET_MSG(20, 20) = True Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    CntFP.cntsubFP_Disp(5)

            End Select
        End With

        ' The raw status goes back to the caller, which can act on it.
        Return intStatus


    End Function

End Class
