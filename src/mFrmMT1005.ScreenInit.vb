' Resets the customer inquiry screen to its starting state and restores the key-dependent
' controls. sub画面初期化 fills the card and customer number boxes from gudt項目Data, clears the name and
' every detail label, and removes the history grid's columns. It then sets the period range from
' the system date, sets function-key flags before calling subFkey_Function, focuses one key box,
' and clears gblnChk_Cancel. Clicking the period-To combo box runs subタグ処理.
Imports WelvolorTextBox.WelvolorTextBox
Imports System.Windows.Forms
Imports cls共通処理.cls共通処理メソッド

Partial Public Class mFrmMT1005
    Inherits System.Windows.Forms.Form

#Region "定数 "
#End Region

    Private Sub cbo期間To_Click(sender As System.Object, e As System.EventArgs) Handles cbo期間To.Click
        Call subタグ処理()
    End Sub

    '----------------------------------------------------------------------
    '   処理内容 : 画面項目初期化
    '   　　　　   キーには初期値を設定、その他はクリア
    '----------------------------------------------------------------------
    Private Sub sub画面初期化()

        'カード番号
        txtカード番号.Text = Format(gudt項目Data(C_カード番号).mlngInitFrom, "#0")

        txt顧客番号.Text = Format(gudt項目Data(C_顧客番号).mlngInitFrom, "#0")
        txtフリガナ.Text = Nothing
        ' The integer system date is given slashes by the numeric pattern "0000/00/00" and parsed
        ' with CDate, so StartDate has no time part.
        Dim StartDate As Date = CDate(Format(gobjCommDB.mintSYSDATE, "0000/00/00"))
        ' A zero offset starts the period on the first day of the current month; any other value
        ' starts it that many days before today.
        If gintUriage_Date = 0 Then
            txt期間From.Text = Format(StartDate, "yyyy/MM") & "/01"
        Else
            txt期間From.Text = Format(StartDate.AddDays(gintUriage_Date * -1), "yyyy/MM/dd")
        End If
        ' The period end is always today's system date, whichever start was chosen.
        txt期間To.Text = Format(gobjCommDB.mintSYSDATE, "0000/00/00")
        lbl顧客名Value.Text = Nothing
        lbl生年月日Value.Text = Nothing
        lbl年齢Value.Text = Nothing
        lbl電話番号Value.Text = Nothing
        lbl携帯番号Value.Text = Nothing
        lbl郵便番号Value.Text = Nothing
        lbl性別Value.Text = Nothing
        lbl住所1Value.Text = Nothing
        lbl住所2Value.Text = Nothing
        lbl住所3Value.Text = Nothing
        lblメールValue.Text = Nothing
        lbl入会日付Value.Text = Nothing
        lbl加入店舗Value.Text = Nothing
        lbl担当者Value.Text = Nothing
        lbl売掛Value.Text = Nothing
        lbl締日Value.Text = Nothing
        lbl履歴Value.Text = Nothing
        lbl結婚Value.Text = Nothing
        lbl職業Value.Text = Nothing
        lblランクValue.Text = Nothing
        lblDM発行Value.Text = Nothing
        lbl自由区分1Value.Text = Nothing
        lbl自由区分2Value.Text = Nothing
        lbl自由区分3Value.Text = Nothing
        lbl自由区分4Value.Text = Nothing
        lbl自由区分5Value.Text = Nothing
        lbl自由区分6Value.Text = Nothing
        lbl備考Value.Text = Nothing
        ' Removing the columns, not just the rows, leaves the grid with no layout.
        dgv履歴.Columns.Clear()
        lblポイントValue.Text = Nothing

        ' ｱｸｾｽ権によるファンクションキー使用制限
        gFkey(1) = True
        gFkey(3) = True
        gFkey(5) = False
        gFkey(6) = False
        gFkey(7) = False
        gFkey(8) = False
        gFkey(10) = False
        gFkey(12) = True
        gFkey(13) = True
        gFkey(17) = True
        gFkey(9) = False

        Call subFkey_Function()

        ' キー項目に対してフォーカス設定
        If gudt項目Data(C_カード番号).mintFlag = 1 Then
            txtカード番号.Focus()
            txtカード番号.SelectAll()
        Else
            txt顧客番号.Focus()
            txt顧客番号.SelectAll()
        End If

        'ｷｬﾝｾﾙがおされたかどうか
        gblnChk_Cancel = False

    End Sub

End Class
