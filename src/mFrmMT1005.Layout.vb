Partial Public Class mFrmMT1005
    Inherits System.Windows.Forms.Form

#Region "顧客項目情報処理"

    '********************************************************************************
    '*  機能      : データをコントロールに設定する処理
    '*  関数名    : sub画面項目セット処理
    '*  返り値    : なし
    '********************************************************************************
    Private Sub sub画面項目セット処理()

        '----------変数定義----------
        Dim intLoopCnt As Integer       'ループカウント
        ' Index of the current gudt項目Data row. Inside the loop it always equals intLoopCnt, so
        ' each Case reads the record whose position matches its own constant.
        Dim intIndex As Integer

        'フッダータイトル
        gHeaderTitle = RTrim(gudt項目Data(0).mstrMemo2)

        '顧客番号情報
        For intLoopCnt = 1 To C_買物履歴

            ' The Case value is also the array index, so row n of gudt項目Data always drives
            ' the controls in the Case of value n. Inserting or reordering stored rows binds captions and
            ' positions to different controls. Row 0 never reaches the Select, and only its
            ' mstrMemo2 is used, for the title above. Rows above C_買物履歴 are not read by the
            ' loop; the point and card-number rows are read after it through their own
            ' constants.
            intIndex = intLoopCnt

            ' Rows are handled in ascending order, and the address lines rely on that order.
            ' Controls are only ever made visible here. A row that is not enabled leaves its
            ' controls with their designer visibility, position and caption.
            Select Case intLoopCnt

                ' Select Case runs only the first Case whose constant equals intLoopCnt. A counter
                ' value that matches no constant falls through with nothing changed. If two
                ' constants shared a value, only the earlier Case would ever run.
                Case C_顧客番号
                    ' mintFlag must be exactly 1 for anything to be applied. Any other value,
                    ' such as 0, 2 or -1, skips the whole row.
                    If gudt項目Data(intIndex).mintFlag = 1 Then

                        ' The header title is trimmed, but this caption is assigned without RTrim,
                        ' so any trailing spaces stored in mstrName stay in the label text.
                        lbl顧客番号.Text = gudt項目Data(intIndex).mstrName
                        ' The input-field labels for customer number, furigana and card number
                        ' use gColﾗﾍﾞﾙ背景色_A. The display rows below use gColﾗﾍﾞﾙ背景色 for their
                        ' labels and gColﾃﾞｰﾀ背景色 for their value labels.
                        lbl顧客番号.BackColor = gColﾗﾍﾞﾙ背景色_A
                        ' Tab order comes from the stored record, not the designer. WinForms
                        ' rejects a negative TabIndex with ArgumentOutOfRangeException, so
                        ' mintIndex must be zero or more for every enabled row that sets it.
                        txt顧客番号.TabIndex = gudt項目Data(intIndex).mintIndex
                        ' Converting an Integer to Boolean gives False for 0 and True for any
                        ' other value, including negatives.
                        txt顧客番号.TabStop = CType(gudt項目Data(intIndex).mintTabStop, Boolean)
                        ' Entry boxes take gColﾃｷｽﾄ背景色, which sets them apart from the caption
                        ' labels and from the display-only value labels further down.
                        txt顧客番号.BackColor = gColﾃｷｽﾄ背景色
                        txt顧客番号.NnsMaxByte = gudt項目Data(intIndex).mintNnsMaxByte
                        ' The same stored number sets both the byte limit and MaxLength, so
                        ' the two stay equal.
                        txt顧客番号.MaxLength = gudt項目Data(intIndex).mintNnsMaxByte

                        ' Label and box get the same Top, so PosY puts the whole row on one line.
                        ' Top is measured from the top of the control's parent container.
                        lbl顧客番号.Top = gudt項目Data(intIndex).mintPosY
                        txt顧客番号.Top = gudt項目Data(intIndex).mintPosY
                        ' PosX is the left edge of the caption label, not of the box. The box
                        ' position is derived from it on the next line.
                        lbl顧客番号.Left = gudt項目Data(intIndex).mintPosX
                        ' The box starts one pixel right of its label. With PosX 120 and a
                        ' label 80 wide, the box Left is 120 + 80 + 1 = 201. The label's Width
                        ' is read after its Text is assigned, so a label that sizes itself to
                        ' its caption pushes the box along with it.
                        txt顧客番号.Left = gudt項目Data(intIndex).mintPosX + lbl顧客番号.Width + C_Gap_X

                        ' Controls are shown only after caption, tab settings, colour and bounds
                        ' are in place, and only when mintFlag was 1.
                        lbl顧客番号.Visible = True
                        txt顧客番号.Visible = True

                    End If

                ' Same steps as the customer-number row, applied to the furigana label and box.
                ' With PosX 40 and a caption 100 wide, txtフリガナ lands at Left 141.
                Case C_フリガナ
                    If gudt項目Data(intIndex).mintFlag = 1 Then

                        lblフリガナ.Text = gudt項目Data(intIndex).mstrName
                        lblフリガナ.BackColor = gColﾗﾍﾞﾙ背景色_A
                        txtフリガナ.TabIndex = gudt項目Data(intIndex).mintIndex
                        txtフリガナ.TabStop = CType(gudt項目Data(intIndex).mintTabStop, Boolean)
                        txtフリガナ.BackColor = gColﾃｷｽﾄ背景色
                        txtフリガナ.NnsMaxByte = gudt項目Data(intIndex).mintNnsMaxByte
                        txtフリガナ.MaxLength = gudt項目Data(intIndex).mintNnsMaxByte

                        lblフリガナ.Top = gudt項目Data(intIndex).mintPosY
                        txtフリガナ.Top = gudt項目Data(intIndex).mintPosY
                        lblフリガナ.Left = gudt項目Data(intIndex).mintPosX
                        txtフリガナ.Left = gudt項目Data(intIndex).mintPosX + lblフリガナ.Width + C_Gap_X

                        lblフリガナ.Visible = True
                        txtフリガナ.Visible = True

                    End If

                Case C_カナ検索
                    If gudt項目Data(intIndex).mintFlag = 1 Then

                        ' The search button takes only its caption, tab settings and position
                        ' from its row. Its PosX is its own Left, with no label in front of
                        ' it, and no colour or length limit is applied.
                        btnカナ検索.Text = gudt項目Data(intIndex).mstrName
                        ' The button's tab order comes from its own record and is independent of
                        ' the furigana box's mintIndex.
                        btnカナ検索.TabIndex = gudt項目Data(intIndex).mintIndex
                        btnカナ検索.TabStop = CType(gudt項目Data(intIndex).mintTabStop, Boolean)

                        btnカナ検索.Top = gudt項目Data(intIndex).mintPosY
                        ' The button's Left is absolute, so changing the furigana row's PosX or
                        ' caption width does not move it.
                        btnカナ検索.Left = gudt項目Data(intIndex).mintPosX

                        btnカナ検索.Visible = True

                    End If

                ' The period row drives six controls: the caption, the From box and combo,
                ' lbl期間から, and the To box and combo. Only the caption and the two boxes take
                ' caption, tab or length values from the record.
                Case C_期間
                    If gudt項目Data(intIndex).mintFlag = 1 Then

                        lbl期間.Text = gudt項目Data(intIndex).mstrName
                        ' Worked example: with mintIndex 12, txt期間From gets TabIndex 12 and
                        ' txt期間To gets 13.
                        txt期間From.TabIndex = gudt項目Data(intIndex).mintIndex
                        txt期間From.TabStop = CType(gudt項目Data(intIndex).mintTabStop, Boolean)
                        ' The To box takes the tab position right after From. The stored
                        ' layout must keep mintIndex + 1 free, or two controls end up with the
                        ' same TabIndex.
                        txt期間To.TabIndex = gudt項目Data(intIndex).mintIndex + 1
                        ' The To box shares From's TabStop, so a mintTabStop of 0 takes both boxes
                        ' out of tab navigation together.
                        txt期間To.TabStop = CType(gudt項目Data(intIndex).mintTabStop, Boolean)
                        txt期間From.BackColor = gColﾃｷｽﾄ背景色
                        txt期間To.BackColor = gColﾃｷｽﾄ背景色

                        ' From and To share one byte limit and one TabStop setting, because
                        ' the row holds no separate values for the To side.
                        txt期間From.NnsMaxByte = gudt項目Data(intIndex).mintNnsMaxByte
                        txt期間From.MaxLength = gudt項目Data(intIndex).mintNnsMaxByte
                        txt期間To.NnsMaxByte = gudt項目Data(intIndex).mintNnsMaxByte
                        txt期間To.MaxLength = gudt項目Data(intIndex).mintNnsMaxByte

                        ' All six period controls share the one PosY, so the whole range sits on a
                        ' single line.
                        lbl期間.Top = gudt項目Data(intIndex).mintPosY
                        txt期間From.Top = gudt項目Data(intIndex).mintPosY
                        ' The combo boxes get only Top, Left and Visible here. Their TabIndex,
                        ' TabStop and colour stay as set in the designer.
                        cbo期間From.Top = gudt項目Data(intIndex).mintPosY
                        lbl期間から.Top = gudt項目Data(intIndex).mintPosY
                        txt期間To.Top = gudt項目Data(intIndex).mintPosY
                        cbo期間To.Top = gudt項目Data(intIndex).mintPosY

                        ' The period caption is the anchor. Every other period control is
                        ' positioned from it, either directly or through the chain below.
                        lbl期間.Left = gudt項目Data(intIndex).mintPosX
                        txt期間From.Left = gudt項目Data(intIndex).mintPosX + lbl期間.Width + C_Gap_X
                        ' The period controls are chained left to right, each starting one
                        ' pixel after the right edge of the one before it. With the From box
                        ' at Left 201 and Width 80, cbo期間From starts at 282. Widening any of
                        ' them in the designer shifts everything after it.
                        cbo期間From.Left = txt期間From.Left + txt期間From.Width + C_Gap_X
                        ' Continuing the trace: with cbo期間From at 282 and 20 wide, lbl期間から starts
                        ' at 282 + 20 + 1 = 303.
                        lbl期間から.Left = cbo期間From.Left + cbo期間From.Width + C_Gap_X
                        ' With lbl期間から 16 wide, txt期間To starts at 303 + 16 + 1 = 320. cbo期間To then
                        ' follows the To box in the same way.
                        txt期間To.Left = lbl期間から.Left + lbl期間から.Width + C_Gap_X
                        cbo期間To.Left = txt期間To.Left + txt期間To.Width + C_Gap_X

                        ' The From side is shown for every enabled period row. Only the To side
                        ' waits on the second flag.
                        lbl期間.Visible = True
                        txt期間From.Visible = True
                        cbo期間From.Visible = True

                        ' The To side has already been positioned and given its tab index
                        ' above, even when mintToTxtFlag is not 1. Only its visibility, and
                        ' the data background of lbl期間から, depend on this flag.
                        If gudt項目Data(intIndex).mintToTxtFlag = 1 Then
                            ' Like mintFlag, mintToTxtFlag must be exactly 1. Any other value
                            ' leaves the To controls with their designer visibility.
                            lbl期間から.Visible = True
                            txt期間To.Visible = True
                            cbo期間To.Visible = True

                            ' When the To side stays hidden, lbl期間から also keeps its designer
                            ' BackColor.
                            lbl期間から.BackColor = gColﾃﾞｰﾀ背景色
                        End If
                    End If

                ' A group row sets a group box's position, size, tab settings and visibility. No
                ' colour comes from the record.
                Case C_グループ1
                    If gudt項目Data(intIndex).mintFlag = 1 Then

                        ' Group boxes show no caption. The stored mstrName is not applied, and
                        ' Text is cleared whenever the row is enabled.
                        grpグループ1.Text = Nothing
                        ' Because this value is also the width, a width such as 450 gives the
                        ' group TabIndex 450 as well. That places it after any lower-numbered
                        ' sibling in its container's tab order.
                        grpグループ1.TabIndex = gudt項目Data(intIndex).mintIndex
                        grpグループ1.TabStop = CType(gudt項目Data(intIndex).mintTabStop, Boolean)
                        grpグループ1.Top = gudt項目Data(intIndex).mintPosY
                        grpグループ1.Left = gudt項目Data(intIndex).mintPosX
                        ' For group rows the layout record is read differently: mintIndex
                        ' gives both the TabIndex and the Width, and mintTabStop gives both
                        ' the TabStop and the Height. Any nonzero height therefore also turns
                        ' TabStop on, and editing either stored value moves two properties at
                        ' once.
                        grpグループ1.Width = gudt項目Data(intIndex).mintIndex
                        ' Worked example: mintTabStop 200 gives a group 200 high with TabStop
                        ' True. mintTabStop 0 gives a zero-height group with TabStop False.
                        grpグループ1.Height = gudt項目Data(intIndex).mintTabStop
                        grpグループ1.Visible = True

                    End If

                ' Display rows set no TabIndex, TabStop or length limit, and never write the value
                ' label's Text. Only captions, colours, bounds and visibility come from the
                ' record.
                Case C_顧客名
                    If gudt項目Data(intIndex).mintFlag = 1 Then
                        lbl顧客名.Text = gudt項目Data(intIndex).mstrName
                        lbl顧客名.BackColor = gColﾗﾍﾞﾙ背景色
                        lbl顧客名.Top = gudt項目Data(intIndex).mintPosY
                        lbl顧客名Value.Top = gudt項目Data(intIndex).mintPosY
                        lbl顧客名.Left = gudt項目Data(intIndex).mintPosX
                        ' Value labels use the same rule as input boxes and start one pixel
                        ' past the right edge of their caption label. Their Top is taken from
                        ' the same PosY, so caption and value share a row.
                        lbl顧客名Value.Left = lbl顧客名.Left + lbl顧客名.Width + C_Gap_X
                        lbl顧客名Value.BackColor = gColﾃﾞｰﾀ背景色
                        lbl顧客名.Visible = True
                        lbl顧客名Value.Visible = True
                    End If

                ' Same label-and-value steps as the customer-name row. With PosX 20 and a caption
                ' 90 wide, lbl生年月日Value starts at 111.
                Case C_生年月日
                    If gudt項目Data(intIndex).mintFlag = 1 Then
                        lbl生年月日.Text = gudt項目Data(intIndex).mstrName
                        lbl生年月日.BackColor = gColﾗﾍﾞﾙ背景色
                        lbl生年月日.Top = gudt項目Data(intIndex).mintPosY
                        lbl生年月日Value.Top = gudt項目Data(intIndex).mintPosY
                        lbl生年月日.Left = gudt項目Data(intIndex).mintPosX
                        lbl生年月日Value.Left = lbl生年月日.Left + lbl生年月日.Width + C_Gap_X
                        lbl生年月日Value.BackColor = gColﾃﾞｰﾀ背景色
                        lbl生年月日.Visible = True
                        lbl生年月日Value.Visible = True
                    End If

                ' Same steps again. A narrower caption label pulls its value label left by the
                ' same number of pixels, because the value's Left is read from the caption's
                ' Width.
                Case C_年齢
                    If gudt項目Data(intIndex).mintFlag = 1 Then
                        lbl年齢.Text = gudt項目Data(intIndex).mstrName
                        lbl年齢.BackColor = gColﾗﾍﾞﾙ背景色
                        lbl年齢.Top = gudt項目Data(intIndex).mintPosY
                        lbl年齢Value.Top = gudt項目Data(intIndex).mintPosY
                        lbl年齢.Left = gudt項目Data(intIndex).mintPosX
                        lbl年齢Value.Left = lbl年齢.Left + lbl年齢.Width + C_Gap_X
                        lbl年齢Value.BackColor = gColﾃﾞｰﾀ背景色
                        lbl年齢.Visible = True
                        lbl年齢Value.Visible = True
                    End If

                ' The landline and mobile rows are separate records, each with its own PosX and
                ' PosY. Nothing here aligns one to the other.
                Case C_電話番号
                    If gudt項目Data(intIndex).mintFlag = 1 Then
                        lbl電話番号.Text = gudt項目Data(intIndex).mstrName
                        lbl電話番号.BackColor = gColﾗﾍﾞﾙ背景色
                        lbl電話番号.Top = gudt項目Data(intIndex).mintPosY
                        lbl電話番号Value.Top = gudt項目Data(intIndex).mintPosY
                        lbl電話番号.Left = gudt項目Data(intIndex).mintPosX
                        lbl電話番号Value.Left = lbl電話番号.Left + lbl電話番号.Width + C_Gap_X
                        lbl電話番号Value.BackColor = gColﾃﾞｰﾀ背景色
                        lbl電話番号.Visible = True
                        lbl電話番号Value.Visible = True
                    End If

                ' With PosX 300 and a caption 80 wide, lbl携帯番号Value starts at 381.
                Case C_携帯番号
                    If gudt項目Data(intIndex).mintFlag = 1 Then
                        lbl携帯番号.Text = gudt項目Data(intIndex).mstrName
                        lbl携帯番号.BackColor = gColﾗﾍﾞﾙ背景色
                        lbl携帯番号.Top = gudt項目Data(intIndex).mintPosY
                        lbl携帯番号Value.Top = gudt項目Data(intIndex).mintPosY
                        lbl携帯番号.Left = gudt項目Data(intIndex).mintPosX
                        lbl携帯番号Value.Left = lbl携帯番号.Left + lbl携帯番号.Width + C_Gap_X
                        lbl携帯番号Value.BackColor = gColﾃﾞｰﾀ背景色
                        lbl携帯番号.Visible = True
                        lbl携帯番号Value.Visible = True
                    End If

                ' This row sets only its caption label. Its value lines are the C_住所1 to C_住所3
                ' rows, and they take their Left from this label.
                Case C_住所
                    If gudt項目Data(intIndex).mintFlag = 1 Then
                        lbl住所.Text = gudt項目Data(intIndex).mstrName
                        lbl住所.BackColor = gColﾗﾍﾞﾙ背景色
                        lbl住所.Top = gudt項目Data(intIndex).mintPosY
                        lbl住所.Left = gudt項目Data(intIndex).mintPosX
                        lbl住所.Visible = True
                    End If

                Case C_郵便番号
                    If gudt項目Data(intIndex).mintFlag = 1 Then
                        lbl郵便番号.Text = gudt項目Data(intIndex).mstrName
                        lbl郵便番号.BackColor = gColﾗﾍﾞﾙ背景色
                        lbl郵便番号.Top = gudt項目Data(intIndex).mintPosY
                        lbl郵便番号Value.Top = gudt項目Data(intIndex).mintPosY
                        lbl郵便番号.Left = gudt項目Data(intIndex).mintPosX
                        lbl郵便番号Value.Left = lbl郵便番号.Left + lbl郵便番号.Width + C_Gap_X
                        lbl郵便番号Value.BackColor = gColﾃﾞｰﾀ背景色
                        lbl郵便番号.Visible = True
                        lbl郵便番号Value.Visible = True
                    End If

                Case C_性別
                    If gudt項目Data(intIndex).mintFlag = 1 Then
                        lbl性別.Text = gudt項目Data(intIndex).mstrName
                        lbl性別.BackColor = gColﾗﾍﾞﾙ背景色
                        lbl性別.Top = gudt項目Data(intIndex).mintPosY
                        lbl性別Value.Top = gudt項目Data(intIndex).mintPosY
                        lbl性別.Left = gudt項目Data(intIndex).mintPosX
                        lbl性別Value.Left = lbl性別.Left + lbl性別.Width + C_Gap_X
                        lbl性別Value.BackColor = gColﾃﾞｰﾀ背景色
                        lbl性別.Visible = True
                        lbl性別Value.Visible = True
                    End If

                Case C_住所1
                    If gudt項目Data(intIndex).mintFlag = 1 Then
                        ' Address lines have no caption of their own, so the mstrName and PosX of
                        ' their records are not used. Only the flag and PosY matter.
                        lbl住所1Value.Top = gudt項目Data(intIndex).mintPosY
                        ' Left is computed from lbl住所 as it stands when this Case runs. With lbl住所
                        ' at 20 and 60 wide, all three lines start at 81 and form one column.
                        lbl住所1Value.Left = lbl住所.Left + lbl住所.Width + C_Gap_X
                        lbl住所1Value.BackColor = gColﾃﾞｰﾀ背景色
                        lbl住所1Value.Visible = True
                    End If

                Case C_住所2
                    If gudt項目Data(intIndex).mintFlag = 1 Then
                        ' Each address line needs its own PosY. Two lines with the same PosY would
                        ' sit on top of each other at the same Left.
                        lbl住所2Value.Top = gudt項目Data(intIndex).mintPosY
                        lbl住所2Value.Left = lbl住所.Left + lbl住所.Width + C_Gap_X
                        lbl住所2Value.BackColor = gColﾃﾞｰﾀ背景色
                        lbl住所2Value.Visible = True
                    End If

                Case C_住所3
                    If gudt項目Data(intIndex).mintFlag = 1 Then
                        lbl住所3Value.Top = gudt項目Data(intIndex).mintPosY
                        lbl住所3Value.Left = lbl住所.Left + lbl住所.Width + C_Gap_X
                        lbl住所3Value.BackColor = gColﾃﾞｰﾀ背景色
                        lbl住所3Value.Visible = True
                    End If

                Case C_メール
                    If gudt項目Data(intIndex).mintFlag = 1 Then
                        lblメール.Text = gudt項目Data(intIndex).mstrName
                        lblメール.BackColor = gColﾗﾍﾞﾙ背景色
                        lblメール.Top = gudt項目Data(intIndex).mintPosY
                        lblメールValue.Top = gudt項目Data(intIndex).mintPosY
                        lblメール.Left = gudt項目Data(intIndex).mintPosX
                        ' With PosX 300 and a caption 70 wide, lblメールValue starts at 371.
                        lblメールValue.Left = lblメール.Left + lblメール.Width + C_Gap_X
                        lblメールValue.BackColor = gColﾃﾞｰﾀ背景色
                        lblメール.Visible = True
                        lblメールValue.Visible = True
                    End If

                Case C_グループ2
                    If gudt項目Data(intIndex).mintFlag = 1 Then

                        grpグループ2.Text = Nothing
                        grpグループ2.TabIndex = gudt項目Data(intIndex).mintIndex
                        grpグループ2.TabStop = CType(gudt項目Data(intIndex).mintTabStop, Boolean)
                        grpグループ2.Top = gudt項目Data(intIndex).mintPosY
                        grpグループ2.Left = gudt項目Data(intIndex).mintPosX
                        ' As with group 1, mintIndex is both TabIndex and Width here, and
                        ' mintTabStop is both TabStop and Height.
                        grpグループ2.Width = gudt項目Data(intIndex).mintIndex
                        grpグループ2.Height = gudt項目Data(intIndex).mintTabStop
                        ' The group box is made visible whatever Width and Height it was given,
                        ' including zero.
                        grpグループ2.Visible = True

                    End If

                Case C_入会日付
                    If gudt項目Data(intIndex).mintFlag = 1 Then
                        lbl入会日付.Text = gudt項目Data(intIndex).mstrName
                        lbl入会日付.BackColor = gColﾗﾍﾞﾙ背景色
                        lbl入会日付.Top = gudt項目Data(intIndex).mintPosY
                        lbl入会日付Value.Top = gudt項目Data(intIndex).mintPosY
                        lbl入会日付.Left = gudt項目Data(intIndex).mintPosX
                        ' With PosX 20 and a caption 110 wide, lbl入会日付Value starts at 131.
                        lbl入会日付Value.Left = lbl入会日付.Left + lbl入会日付.Width + C_Gap_X
                        lbl入会日付Value.BackColor = gColﾃﾞｰﾀ背景色
                        lbl入会日付.Visible = True
                        lbl入会日付Value.Visible = True
                    End If

                Case C_加入店舗
                    If gudt項目Data(intIndex).mintFlag = 1 Then
                        lbl加入店舗.Text = gudt項目Data(intIndex).mstrName
                        lbl加入店舗.BackColor = gColﾗﾍﾞﾙ背景色
                        lbl加入店舗.Top = gudt項目Data(intIndex).mintPosY
                        lbl加入店舗Value.Top = gudt項目Data(intIndex).mintPosY
                        lbl加入店舗.Left = gudt項目Data(intIndex).mintPosX
                        lbl加入店舗Value.Left = lbl加入店舗.Left + lbl加入店舗.Width + C_Gap_X
                        ' Only the store and staff value labels are set to MiddleLeft here.
                        ' Other value labels keep the alignment set in the designer.
                        lbl加入店舗Value.TextAlign = Drawing.ContentAlignment.MiddleLeft
                        lbl加入店舗Value.BackColor = gColﾃﾞｰﾀ背景色
                        lbl加入店舗.Visible = True
                        lbl加入店舗Value.Visible = True
                    End If

                Case C_担当者
                    If gudt項目Data(intIndex).mintFlag = 1 Then
                        lbl担当者.Text = gudt項目Data(intIndex).mstrName
                        lbl担当者.BackColor = gColﾗﾍﾞﾙ背景色
                        lbl担当者.Top = gudt項目Data(intIndex).mintPosY
                        lbl担当者Value.Top = gudt項目Data(intIndex).mintPosY
                        lbl担当者.Left = gudt項目Data(intIndex).mintPosX
                        lbl担当者Value.Left = lbl担当者.Left + lbl担当者.Width + C_Gap_X
                        lbl担当者Value.TextAlign = Drawing.ContentAlignment.MiddleLeft
                        lbl担当者Value.BackColor = gColﾃﾞｰﾀ背景色
                        lbl担当者.Visible = True
                        lbl担当者Value.Visible = True
                    End If

                ' From here through the six free-category rows, each Case repeats the
                ' customer-name steps with no extra settings. The Cases differ only in the
                ' controls they name and the record they read.
                Case C_売掛
                    If gudt項目Data(intIndex).mintFlag = 1 Then
                        lbl売掛.Text = gudt項目Data(intIndex).mstrName
                        lbl売掛.BackColor = gColﾗﾍﾞﾙ背景色
                        lbl売掛.Top = gudt項目Data(intIndex).mintPosY
                        lbl売掛Value.Top = gudt項目Data(intIndex).mintPosY
                        lbl売掛.Left = gudt項目Data(intIndex).mintPosX
                        lbl売掛Value.Left = lbl売掛.Left + lbl売掛.Width + C_Gap_X
                        lbl売掛Value.BackColor = gColﾃﾞｰﾀ背景色
                        lbl売掛.Visible = True
                        lbl売掛Value.Visible = True
                    End If

                Case C_締日
                    If gudt項目Data(intIndex).mintFlag = 1 Then
                        lbl締日.Text = gudt項目Data(intIndex).mstrName
                        lbl締日.BackColor = gColﾗﾍﾞﾙ背景色
                        lbl締日.Top = gudt項目Data(intIndex).mintPosY
                        lbl締日Value.Top = gudt項目Data(intIndex).mintPosY
                        lbl締日.Left = gudt項目Data(intIndex).mintPosX
                        lbl締日Value.Left = lbl締日.Left + lbl締日.Width + C_Gap_X
                        lbl締日Value.BackColor = gColﾃﾞｰﾀ背景色
                        lbl締日.Visible = True
                        lbl締日Value.Visible = True
                    End If

                Case C_履歴
                    If gudt項目Data(intIndex).mintFlag = 1 Then
                        lbl履歴.Text = gudt項目Data(intIndex).mstrName
                        lbl履歴.BackColor = gColﾗﾍﾞﾙ背景色
                        lbl履歴.Top = gudt項目Data(intIndex).mintPosY
                        lbl履歴Value.Top = gudt項目Data(intIndex).mintPosY
                        lbl履歴.Left = gudt項目Data(intIndex).mintPosX
                        lbl履歴Value.Left = lbl履歴.Left + lbl履歴.Width + C_Gap_X
                        lbl履歴Value.BackColor = gColﾃﾞｰﾀ背景色
                        lbl履歴.Visible = True
                        lbl履歴Value.Visible = True
                    End If

                Case C_結婚
                    If gudt項目Data(intIndex).mintFlag = 1 Then
                        lbl結婚.Text = gudt項目Data(intIndex).mstrName
                        lbl結婚.BackColor = gColﾗﾍﾞﾙ背景色
                        lbl結婚.Top = gudt項目Data(intIndex).mintPosY
                        lbl結婚Value.Top = gudt項目Data(intIndex).mintPosY
                        lbl結婚.Left = gudt項目Data(intIndex).mintPosX
                        lbl結婚Value.Left = lbl結婚.Left + lbl結婚.Width + C_Gap_X
                        lbl結婚Value.BackColor = gColﾃﾞｰﾀ背景色
                        lbl結婚.Visible = True
                        lbl結婚Value.Visible = True
                    End If

                Case C_職業
                    If gudt項目Data(intIndex).mintFlag = 1 Then
                        lbl職業.Text = gudt項目Data(intIndex).mstrName
                        lbl職業.BackColor = gColﾗﾍﾞﾙ背景色
                        lbl職業.Top = gudt項目Data(intIndex).mintPosY
                        lbl職業Value.Top = gudt項目Data(intIndex).mintPosY
                        lbl職業.Left = gudt項目Data(intIndex).mintPosX
                        lbl職業Value.Left = lbl職業.Left + lbl職業.Width + C_Gap_X
                        lbl職業Value.BackColor = gColﾃﾞｰﾀ背景色
                        lbl職業.Visible = True
                        lbl職業Value.Visible = True
                    End If

                Case C_ランク
                    If gudt項目Data(intIndex).mintFlag = 1 Then
                        lblランク.Text = gudt項目Data(intIndex).mstrName
                        lblランク.BackColor = gColﾗﾍﾞﾙ背景色
                        lblランク.Top = gudt項目Data(intIndex).mintPosY
                        lblランクValue.Top = gudt項目Data(intIndex).mintPosY
                        lblランク.Left = gudt項目Data(intIndex).mintPosX
                        ' With PosX 300 and a caption 60 wide, lblランクValue starts at 361.
                        lblランクValue.Left = lblランク.Left + lblランク.Width + C_Gap_X
                        lblランクValue.BackColor = gColﾃﾞｰﾀ背景色
                        lblランク.Visible = True
                        lblランクValue.Visible = True
                    End If

                Case C_DM発行
                    If gudt項目Data(intIndex).mintFlag = 1 Then
                        lblDM発行.Text = gudt項目Data(intIndex).mstrName
                        lblDM発行.BackColor = gColﾗﾍﾞﾙ背景色
                        lblDM発行.Top = gudt項目Data(intIndex).mintPosY
                        lblDM発行Value.Top = gudt項目Data(intIndex).mintPosY
                        lblDM発行.Left = gudt項目Data(intIndex).mintPosX
                        lblDM発行Value.Left = lblDM発行.Left + lblDM発行.Width + C_Gap_X
                        lblDM発行Value.BackColor = gColﾃﾞｰﾀ背景色
                        lblDM発行.Visible = True
                        lblDM発行Value.Visible = True
                    End If


                ' The free-category rows take their captions entirely from mstrName, so the text
                ' shown beside each value comes from the stored layout.
                Case C_自由区分1
                    If gudt項目Data(intIndex).mintFlag = 1 Then
                        lbl自由区分1.Text = gudt項目Data(intIndex).mstrName
                        lbl自由区分1.BackColor = gColﾗﾍﾞﾙ背景色
                        lbl自由区分1.Top = gudt項目Data(intIndex).mintPosY
                        lbl自由区分1Value.Top = gudt項目Data(intIndex).mintPosY
                        lbl自由区分1.Left = gudt項目Data(intIndex).mintPosX
                        lbl自由区分1Value.Left = lbl自由区分1.Left + lbl自由区分1.Width + C_Gap_X
                        lbl自由区分1Value.BackColor = gColﾃﾞｰﾀ背景色
                        lbl自由区分1.Visible = True
                        lbl自由区分1Value.Visible = True
                    End If

                Case C_自由区分2
                    If gudt項目Data(intIndex).mintFlag = 1 Then
                        lbl自由区分2.Text = gudt項目Data(intIndex).mstrName
                        lbl自由区分2.BackColor = gColﾗﾍﾞﾙ背景色
                        lbl自由区分2.Top = gudt項目Data(intIndex).mintPosY
                        lbl自由区分2Value.Top = gudt項目Data(intIndex).mintPosY
                        lbl自由区分2.Left = gudt項目Data(intIndex).mintPosX
                        lbl自由区分2Value.Left = lbl自由区分2.Left + lbl自由区分2.Width + C_Gap_X
                        lbl自由区分2Value.BackColor = gColﾃﾞｰﾀ背景色
                        lbl自由区分2.Visible = True
                        lbl自由区分2Value.Visible = True
                    End If

                Case C_自由区分3
                    If gudt項目Data(intIndex).mintFlag = 1 Then
                        lbl自由区分3.Text = gudt項目Data(intIndex).mstrName
                        lbl自由区分3.BackColor = gColﾗﾍﾞﾙ背景色
                        lbl自由区分3.Top = gudt項目Data(intIndex).mintPosY
                        lbl自由区分3Value.Top = gudt項目Data(intIndex).mintPosY
                        lbl自由区分3.Left = gudt項目Data(intIndex).mintPosX
                        lbl自由区分3Value.Left = lbl自由区分3.Left + lbl自由区分3.Width + C_Gap_X
                        lbl自由区分3Value.BackColor = gColﾃﾞｰﾀ背景色
                        lbl自由区分3.Visible = True
                        lbl自由区分3Value.Visible = True
                    End If

                Case C_自由区分4
                    If gudt項目Data(intIndex).mintFlag = 1 Then
                        lbl自由区分4.Text = gudt項目Data(intIndex).mstrName
                        lbl自由区分4.BackColor = gColﾗﾍﾞﾙ背景色
                        lbl自由区分4.Top = gudt項目Data(intIndex).mintPosY
                        lbl自由区分4Value.Top = gudt項目Data(intIndex).mintPosY
                        lbl自由区分4.Left = gudt項目Data(intIndex).mintPosX
                        lbl自由区分4Value.Left = lbl自由区分4.Left + lbl自由区分4.Width + C_Gap_X
                        lbl自由区分4Value.BackColor = gColﾃﾞｰﾀ背景色
                        lbl自由区分4.Visible = True
                        lbl自由区分4Value.Visible = True
                    End If

                Case C_自由区分5
                    If gudt項目Data(intIndex).mintFlag = 1 Then
                        lbl自由区分5.Text = gudt項目Data(intIndex).mstrName
                        lbl自由区分5.BackColor = gColﾗﾍﾞﾙ背景色
                        lbl自由区分5.Top = gudt項目Data(intIndex).mintPosY
                        lbl自由区分5Value.Top = gudt項目Data(intIndex).mintPosY
                        lbl自由区分5.Left = gudt項目Data(intIndex).mintPosX
                        lbl自由区分5Value.Left = lbl自由区分5.Left + lbl自由区分5.Width + C_Gap_X
                        lbl自由区分5Value.BackColor = gColﾃﾞｰﾀ背景色
                        lbl自由区分5.Visible = True
                        lbl自由区分5Value.Visible = True
                    End If

                Case C_自由区分6
                    If gudt項目Data(intIndex).mintFlag = 1 Then
                        lbl自由区分6.Text = gudt項目Data(intIndex).mstrName
                        lbl自由区分6.BackColor = gColﾗﾍﾞﾙ背景色
                        lbl自由区分6.Top = gudt項目Data(intIndex).mintPosY
                        lbl自由区分6Value.Top = gudt項目Data(intIndex).mintPosY
                        lbl自由区分6.Left = gudt項目Data(intIndex).mintPosX
                        lbl自由区分6Value.Left = lbl自由区分6.Left + lbl自由区分6.Width + C_Gap_X
                        lbl自由区分6Value.BackColor = gColﾃﾞｰﾀ背景色
                        lbl自由区分6.Visible = True
                        lbl自由区分6Value.Visible = True
                    End If

                Case C_グループ3
                    If gudt項目Data(intIndex).mintFlag = 1 Then

                        grpグループ3.Text = Nothing
                        grpグループ3.TabIndex = gudt項目Data(intIndex).mintIndex
                        grpグループ3.TabStop = CType(gudt項目Data(intIndex).mintTabStop, Boolean)
                        grpグループ3.Top = gudt項目Data(intIndex).mintPosY
                        grpグループ3.Left = gudt項目Data(intIndex).mintPosX
                        ' As with group 1, mintIndex is both TabIndex and Width here, and
                        ' mintTabStop is both TabStop and Height.
                        grpグループ3.Width = gudt項目Data(intIndex).mintIndex
                        grpグループ3.Height = gudt項目Data(intIndex).mintTabStop
                        grpグループ3.Visible = True

                    End If

                ' Remarks is the last label-and-value row handled inside the loop, and it uses the
                ' same steps as the customer-name row.
                Case C_備考
                    If gudt項目Data(intIndex).mintFlag = 1 Then
                        lbl備考.Text = gudt項目Data(intIndex).mstrName
                        lbl備考.BackColor = gColﾗﾍﾞﾙ背景色
                        lbl備考.Top = gudt項目Data(intIndex).mintPosY
                        lbl備考Value.Top = gudt項目Data(intIndex).mintPosY
                        lbl備考.Left = gudt項目Data(intIndex).mintPosX
                        lbl備考Value.Left = lbl備考.Left + lbl備考.Width + C_Gap_X
                        lbl備考Value.BackColor = gColﾃﾞｰﾀ背景色
                        lbl備考.Visible = True
                        lbl備考Value.Visible = True
                    End If

                ' C_買物履歴 is also the loop's upper bound, so this is the last row the loop visits.
                Case C_買物履歴
                    If gudt項目Data(intIndex).mintFlag = 1 Then
                        ' The grid's Top and Left come straight from PosY and PosX, with no
                        ' caption label in front. With mintIndex 640 and mintTabStop 180, the grid
                        ' gets a 640 by 180 area.
                        dgv履歴.Top = gudt項目Data(intIndex).mintPosY
                        dgv履歴.Left = gudt項目Data(intIndex).mintPosX
                        ' For the history grid row, mintIndex is read as the Width and
                        ' mintTabStop as the Height. The grid's TabIndex, TabStop and Visible
                        ' are left as they are, and only its bounds come from the record.
                        dgv履歴.Width = gudt項目Data(intIndex).mintIndex
                        ' Width and Height are assigned even when they are zero, so a record
                        ' holding 0 in either field collapses the grid in that direction.
                        dgv履歴.Height = gudt項目Data(intIndex).mintTabStop
                    End If

            End Select

        Next

        ' After Next, intLoopCnt holds C_買物履歴 + 1. It is overwritten here and reused as the index
        ' for the rows read one by one below.
        intLoopCnt = C_ポイント
        ' The points row is read by its constant C_ポイント rather than inside the loop, but it
        ' follows the same label-and-value pattern as the display rows.
        If gudt項目Data(intLoopCnt).mintFlag = 1 Then
            lblポイント.Text = gudt項目Data(intLoopCnt).mstrName
            lblポイント.BackColor = gColﾗﾍﾞﾙ背景色
            lblポイント.Top = gudt項目Data(intLoopCnt).mintPosY
            lblポイントValue.Top = gudt項目Data(intLoopCnt).mintPosY
            lblポイント.Left = gudt項目Data(intLoopCnt).mintPosX
            ' With PosX 400 and a caption 50 wide, lblポイントValue starts at 451.
            lblポイントValue.Left = lblポイント.Left + lblポイント.Width + C_Gap_X
            lblポイントValue.BackColor = gColﾃﾞｰﾀ背景色
            lblポイント.Visible = True
            lblポイントValue.Visible = True
        End If

        intLoopCnt = C_カード番号
        ' The card-number row follows the same input-field pattern as Case C_顧客番号: caption, tab
        ' settings, byte limit, and a box placed one pixel right of its label.
        If gudt項目Data(intLoopCnt).mintFlag = 1 Then

            lblカード番号.Text = gudt項目Data(intLoopCnt).mstrName
            ' The card-number caption takes gColﾗﾍﾞﾙ背景色_A like the other entry captions, while the
            ' points caption above takes gColﾗﾍﾞﾙ背景色.
            lblカード番号.BackColor = gColﾗﾍﾞﾙ背景色_A
            txtカード番号.TabIndex = gudt項目Data(intLoopCnt).mintIndex
            txtカード番号.TabStop = CType(gudt項目Data(intLoopCnt).mintTabStop, Boolean)
            txtカード番号.BackColor = gColﾃｷｽﾄ背景色
            txtカード番号.NnsMaxByte = gudt項目Data(intLoopCnt).mintNnsMaxByte
            txtカード番号.MaxLength = gudt項目Data(intLoopCnt).mintNnsMaxByte

            lblカード番号.Top = gudt項目Data(intLoopCnt).mintPosY
            txtカード番号.Top = gudt項目Data(intLoopCnt).mintPosY
            lblカード番号.Left = gudt項目Data(intLoopCnt).mintPosX
            ' With PosX 20 and a caption 90 wide, txtカード番号 lands at 111.
            txtカード番号.Left = gudt項目Data(intLoopCnt).mintPosX + lblカード番号.Width + C_Gap_X

            lblカード番号.Visible = True
            txtカード番号.Visible = True

        End If

        ' Check-box settings live in a separate array, gudtチェックボックス項目Data, indexed by their own
        ' constants. Elements C_チェック1 and C_チェック2 are read with no bounds check, so the array must
        ' hold both.
        intLoopCnt = C_チェック1
        If gudtチェックボックス項目Data(intLoopCnt).mintFlag = 1 Then
            ' Without an As clause, each local takes the field's type when Option Infer is on, and
            ' Object otherwise. These locals exist only until End If, which is why the next block
            ' can declare the same names again.
            Dim bln顧客検索1 = gudtチェックボックス項目Data(intLoopCnt).mblnchkNm1Flag
            Dim bln顧客検索2 = gudtチェックボックス項目Data(intLoopCnt).mblnchkNm2Flag
            Dim bln顧客検索3 = gudtチェックボックス項目Data(intLoopCnt).mblnchkNm3Flag
            Dim bln顧客検索4 = gudtチェックボックス項目Data(intLoopCnt).mblnchkNm4Flag
            Dim bln顧客検索5 = gudtチェックボックス項目Data(intLoopCnt).mblnchkNm5Flag
            Dim bln顧客検索6 = gudtチェックボックス項目Data(intLoopCnt).mblnchkNm6Flag

        End If

        ' The second check record is gated and read the same way as the first, through the same
        ' six flag fields.
        intLoopCnt = C_チェック2
        If gudtチェックボックス項目Data(intLoopCnt).mintFlag = 1 Then
            Dim bln顧客検索1 = gudtチェックボックス項目Data(intLoopCnt).mblnchkNm1Flag
            Dim bln顧客検索2 = gudtチェックボックス項目Data(intLoopCnt).mblnchkNm2Flag
            Dim bln顧客検索3 = gudtチェックボックス項目Data(intLoopCnt).mblnchkNm3Flag
            Dim bln顧客検索4 = gudtチェックボックス項目Data(intLoopCnt).mblnchkNm4Flag
            Dim bln顧客検索5 = gudtチェックボックス項目Data(intLoopCnt).mblnchkNm5Flag
            Dim bln顧客検索6 = gudtチェックボックス項目Data(intLoopCnt).mblnchkNm6Flag

        End If

        ' Radio settings come from another array, gudtラジオボックス項目Data. Elements C_ラジオ1 and C_ラジオ2
        ' are indexed directly, so the array must be long enough to hold both.
        intLoopCnt = C_ラジオ1
        If gudtラジオボックス項目Data(intLoopCnt).mintFlag = 1 Then
            Dim bln性別1 = gudtラジオボックス項目Data(intLoopCnt).mblnchkNm1Flag
            Dim bln性別2 = gudtラジオボックス項目Data(intLoopCnt).mblnchkNm2Flag
            Dim bln性別3 = gudtラジオボックス項目Data(intLoopCnt).mblnchkNm3Flag
            Dim bln性別4 = gudtラジオボックス項目Data(intLoopCnt).mblnchkNm4Flag
            Dim bln性別5 = gudtラジオボックス項目Data(intLoopCnt).mblnchkNm5Flag
            Dim bln性別6 = gudtラジオボックス項目Data(intLoopCnt).mblnchkNm6Flag

        End If

        ' The second radio record follows the same gate and the same six fields as the first.
        intLoopCnt = C_ラジオ2
        If gudtラジオボックス項目Data(intLoopCnt).mintFlag = 1 Then
            Dim bln性別1 = gudtラジオボックス項目Data(intLoopCnt).mblnchkNm1Flag
            Dim bln性別2 = gudtラジオボックス項目Data(intLoopCnt).mblnchkNm2Flag
            Dim bln性別3 = gudtラジオボックス項目Data(intLoopCnt).mblnchkNm3Flag
            Dim bln性別4 = gudtラジオボックス項目Data(intLoopCnt).mblnchkNm4Flag
            Dim bln性別5 = gudtラジオボックス項目Data(intLoopCnt).mblnchkNm5Flag
            Dim bln性別6 = gudtラジオボックス項目Data(intLoopCnt).mblnchkNm6Flag

        End If

        ' The third radio record is read only when the array's Length is exactly 4, that is,
        ' indices 0 to 3. A shorter or longer array skips this block, so adding a fifth element
        ' would also stop it from running.
        If gudtラジオボックス項目Data.Length = 4 Then
            intLoopCnt = C_ラジオ3
            ' Inside the length check, the usual rule still applies: mintFlag must be exactly 1.
            If gudtラジオボックス項目Data(intLoopCnt).mintFlag = 1 Then
                Dim bln性別1 = gudtラジオボックス項目Data(intLoopCnt).mblnchkNm1Flag
                Dim bln性別2 = gudtラジオボックス項目Data(intLoopCnt).mblnchkNm2Flag
                Dim bln性別3 = gudtラジオボックス項目Data(intLoopCnt).mblnchkNm3Flag
                Dim bln性別4 = gudtラジオボックス項目Data(intLoopCnt).mblnchkNm4Flag
                Dim bln性別5 = gudtラジオボックス項目Data(intLoopCnt).mblnchkNm5Flag
                Dim bln性別6 = gudtラジオボックス項目Data(intLoopCnt).mblnchkNm6Flag

            End If
        End If

    End Sub
#End Region

End Class
