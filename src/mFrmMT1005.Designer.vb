Partial Class mFrmMT1005
    Inherits System.Windows.Forms.Form

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.lbl顧客番号 = New System.Windows.Forms.Label
        Me.lblフリガナ = New System.Windows.Forms.Label
        Me.lbl期間 = New System.Windows.Forms.Label
        Me.txt顧客番号 = New NnsTextBox.NnsTextBox
        Me.txtフリガナ = New NnsTextBox.NnsTextBox
        Me.txt期間From = New NnsTextBox.NnsTextBox
        Me.txt期間To = New NnsTextBox.NnsTextBox
        Me.cbo期間From = New System.Windows.Forms.ComboBox
        Me.cbo期間To = New System.Windows.Forms.ComboBox
        Me.lbl期間から = New System.Windows.Forms.Label
        Me.CntHP = New cntHaedPanel.cntHeadPanel
        Me.CntFP = New cntFkeyPanel.cntFkeyPanel
        Me.lblMemo1 = New System.Windows.Forms.Label
        Me.btnカナ検索 = New System.Windows.Forms.Button
        Me.dgv履歴 = New System.Windows.Forms.DataGridView
        Me.grpグループ1 = New System.Windows.Forms.GroupBox
        Me.lbl性別Value = New System.Windows.Forms.Label
        Me.lbl性別 = New System.Windows.Forms.Label
        Me.lblメールValue = New System.Windows.Forms.Label
        Me.lblメール = New System.Windows.Forms.Label
        Me.lbl携帯番号Value = New System.Windows.Forms.Label
        Me.lbl携帯番号 = New System.Windows.Forms.Label
        Me.lbl郵便番号 = New System.Windows.Forms.Label
        Me.lbl住所3Value = New System.Windows.Forms.Label
        Me.lbl住所2Value = New System.Windows.Forms.Label
        Me.lbl住所1Value = New System.Windows.Forms.Label
        Me.lbl郵便番号Value = New System.Windows.Forms.Label
        Me.lbl住所 = New System.Windows.Forms.Label
        Me.lbl電話番号Value = New System.Windows.Forms.Label
        Me.lbl電話番号 = New System.Windows.Forms.Label
        Me.lbl年齢Value = New System.Windows.Forms.Label
        Me.lbl年齢 = New System.Windows.Forms.Label
        Me.lbl生年月日Value = New System.Windows.Forms.Label
        Me.lbl生年月日 = New System.Windows.Forms.Label
        Me.lbl顧客名Value = New System.Windows.Forms.Label
        Me.lbl顧客名 = New System.Windows.Forms.Label
        Me.grpグループ2 = New System.Windows.Forms.GroupBox
        Me.lblポイントValue = New System.Windows.Forms.Label
        Me.lblポイント = New System.Windows.Forms.Label
        Me.lbl自由区分6Value = New System.Windows.Forms.Label
        Me.lbl自由区分6 = New System.Windows.Forms.Label
        Me.lbl自由区分5Value = New System.Windows.Forms.Label
        Me.lbl自由区分5 = New System.Windows.Forms.Label
        Me.lbl自由区分4Value = New System.Windows.Forms.Label
        Me.lbl自由区分4 = New System.Windows.Forms.Label
        Me.lbl自由区分3Value = New System.Windows.Forms.Label
        Me.lbl自由区分3 = New System.Windows.Forms.Label
        Me.lbl自由区分2Value = New System.Windows.Forms.Label
        Me.lbl自由区分2 = New System.Windows.Forms.Label
        Me.lbl自由区分1Value = New System.Windows.Forms.Label
        Me.lbl自由区分1 = New System.Windows.Forms.Label
        Me.lblDM発行Value = New System.Windows.Forms.Label
        Me.lblDM発行 = New System.Windows.Forms.Label
        Me.lblランクValue = New System.Windows.Forms.Label
        Me.lblランク = New System.Windows.Forms.Label
        Me.lbl履歴Value = New System.Windows.Forms.Label
        Me.lbl履歴 = New System.Windows.Forms.Label
        Me.lbl締日Value = New System.Windows.Forms.Label
        Me.lbl締日 = New System.Windows.Forms.Label
        Me.lbl売掛Value = New System.Windows.Forms.Label
        Me.lbl売掛 = New System.Windows.Forms.Label
        Me.lbl担当者Value = New System.Windows.Forms.Label
        Me.lbl結婚Value = New System.Windows.Forms.Label
        Me.lbl担当者 = New System.Windows.Forms.Label
        Me.lbl加入店舗Value = New System.Windows.Forms.Label
        Me.lbl結婚 = New System.Windows.Forms.Label
        Me.lbl職業Value = New System.Windows.Forms.Label
        Me.lbl職業 = New System.Windows.Forms.Label
        Me.lbl入会日付Value = New System.Windows.Forms.Label
        Me.lbl加入店舗 = New System.Windows.Forms.Label
        Me.lbl入会日付 = New System.Windows.Forms.Label
        Me.grpグループ3 = New System.Windows.Forms.GroupBox
        Me.lbl備考Value = New System.Windows.Forms.Label
        Me.lbl備考 = New System.Windows.Forms.Label
        Me.txtカード番号 = New NnsTextBox.NnsTextBox
        Me.lblカード番号 = New System.Windows.Forms.Label
        CType(Me.dgv履歴, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpグループ1.SuspendLayout()
        Me.grpグループ2.SuspendLayout()
        Me.grpグループ3.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl顧客番号
        '
        Me.lbl顧客番号.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lbl顧客番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客番号.ForeColor = System.Drawing.Color.Black
        Me.lbl顧客番号.Location = New System.Drawing.Point(257, 112)
        Me.lbl顧客番号.Name = "lbl顧客番号"
        Me.lbl顧客番号.Size = New System.Drawing.Size(100, 20)
        Me.lbl顧客番号.TabIndex = 0
        Me.lbl顧客番号.Tag = "1"
        Me.lbl顧客番号.Text = "顧客番号："
        Me.lbl顧客番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl顧客番号.Visible = False
        '
        'lblフリガナ
        '
        Me.lblフリガナ.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblフリガナ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblフリガナ.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblフリガナ.ForeColor = System.Drawing.Color.Black
        Me.lblフリガナ.Location = New System.Drawing.Point(10, 136)
        Me.lblフリガナ.Name = "lblフリガナ"
        Me.lblフリガナ.Size = New System.Drawing.Size(100, 20)
        Me.lblフリガナ.TabIndex = 0
        Me.lblフリガナ.Tag = "2"
        Me.lblフリガナ.Text = "(ﾌﾘｶﾞﾅ)："
        Me.lblフリガナ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblフリガナ.Visible = False
        '
        'lbl期間
        '
        Me.lbl期間.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl期間.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl期間.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl期間.ForeColor = System.Drawing.Color.Black
        Me.lbl期間.Location = New System.Drawing.Point(10, 156)
        Me.lbl期間.Name = "lbl期間"
        Me.lbl期間.Size = New System.Drawing.Size(100, 20)
        Me.lbl期間.TabIndex = 0
        Me.lbl期間.Tag = "4"
        Me.lbl期間.Text = "期間："
        Me.lbl期間.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl期間.Visible = False
        '
        'txt顧客番号
        '
        Me.txt顧客番号.BackColor = System.Drawing.SystemColors.Window
        Me.txt顧客番号.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客番号.Location = New System.Drawing.Point(376, 112)
        Me.txt顧客番号.MaxLength = 14
        Me.txt顧客番号.Name = "txt顧客番号"
        Me.txt顧客番号.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.HANKAKU
        Me.txt顧客番号.NnsDecimal = 0
        Me.txt顧客番号.NnsDefault = ""
        Me.txt顧客番号.NnsErrValue = False
        Me.txt顧客番号.NnsExitCheck = True
        Me.txt顧客番号.NnsFormat = "#0"
        Me.txt顧客番号.NnsMaxByte = 13
        Me.txt顧客番号.NnsMaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.txt顧客番号.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客番号.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txt顧客番号.NnsMsg = ""
        Me.txt顧客番号.NnsNextFocus = True
        Me.txt顧客番号.NnsOnlyChar = ""
        Me.txt顧客番号.NnsSelAll = True
        Me.txt顧客番号.Nnsﾏｲﾅｽ = False
        Me.txt顧客番号.Size = New System.Drawing.Size(126, 20)
        Me.txt顧客番号.TabIndex = 1
        Me.txt顧客番号.Tag = "1"
        Me.txt顧客番号.Text = "12345678901234"
        Me.txt顧客番号.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt顧客番号.Visible = False
        '
        'txtフリガナ
        '
        Me.txtフリガナ.BackColor = System.Drawing.SystemColors.Window
        Me.txtフリガナ.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtフリガナ.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtフリガナ.Location = New System.Drawing.Point(111, 136)
        Me.txtフリガナ.MaxLength = 5
        Me.txtフリガナ.Name = "txtフリガナ"
        Me.txtフリガナ.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.HANKAKU
        Me.txtフリガナ.NnsDecimal = 0
        Me.txtフリガナ.NnsDefault = ""
        Me.txtフリガナ.NnsErrValue = False
        Me.txtフリガナ.NnsExitCheck = True
        Me.txtフリガナ.NnsFormat = ""
        Me.txtフリガナ.NnsMaxByte = 20
        Me.txtフリガナ.NnsMaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtフリガナ.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtフリガナ.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.通常
        Me.txtフリガナ.NnsMsg = ""
        Me.txtフリガナ.NnsNextFocus = True
        Me.txtフリガナ.NnsOnlyChar = ""
        Me.txtフリガナ.NnsSelAll = True
        Me.txtフリガナ.Nnsﾏｲﾅｽ = False
        Me.txtフリガナ.Size = New System.Drawing.Size(253, 20)
        Me.txtフリガナ.TabIndex = 2
        Me.txtフリガナ.Tag = "2"
        Me.txtフリガナ.Text = "XXXXXXXXXXXXXXXXXXXX"
        Me.txtフリガナ.Visible = False
        '
        'txt期間From
        '
        Me.txt期間From.BackColor = System.Drawing.SystemColors.Window
        Me.txt期間From.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt期間From.Location = New System.Drawing.Point(111, 156)
        Me.txt期間From.MaxLength = 8
        Me.txt期間From.Name = "txt期間From"
        Me.txt期間From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.HANKAKU
        Me.txt期間From.NnsDecimal = 0
        Me.txt期間From.NnsDefault = ""
        Me.txt期間From.NnsErrValue = False
        Me.txt期間From.NnsExitCheck = True
        Me.txt期間From.NnsFormat = ""
        Me.txt期間From.NnsMaxByte = 8
        Me.txt期間From.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt期間From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt期間From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付
        Me.txt期間From.NnsMsg = ""
        Me.txt期間From.NnsNextFocus = True
        Me.txt期間From.NnsOnlyChar = ""
        Me.txt期間From.NnsSelAll = True
        Me.txt期間From.Nnsﾏｲﾅｽ = False
        Me.txt期間From.Size = New System.Drawing.Size(167, 20)
        Me.txt期間From.TabIndex = 4
        Me.txt期間From.Tag = "4"
        Me.txt期間From.Text = "9999/99/99"
        Me.txt期間From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt期間From.Visible = False
        '
        'txt期間To
        '
        Me.txt期間To.BackColor = System.Drawing.SystemColors.Window
        Me.txt期間To.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt期間To.Location = New System.Drawing.Point(324, 156)
        Me.txt期間To.MaxLength = 8
        Me.txt期間To.Name = "txt期間To"
        Me.txt期間To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.HANKAKU
        Me.txt期間To.NnsDecimal = 0
        Me.txt期間To.NnsDefault = ""
        Me.txt期間To.NnsErrValue = False
        Me.txt期間To.NnsExitCheck = True
        Me.txt期間To.NnsFormat = ""
        Me.txt期間To.NnsMaxByte = 8
        Me.txt期間To.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt期間To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt期間To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付
        Me.txt期間To.NnsMsg = ""
        Me.txt期間To.NnsNextFocus = True
        Me.txt期間To.NnsOnlyChar = ""
        Me.txt期間To.NnsSelAll = True
        Me.txt期間To.Nnsﾏｲﾅｽ = False
        Me.txt期間To.Size = New System.Drawing.Size(167, 20)
        Me.txt期間To.TabIndex = 5
        Me.txt期間To.Tag = "5"
        Me.txt期間To.Text = "9999/99/99"
        Me.txt期間To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt期間To.Visible = False
        '
        'cbo期間From
        '
        Me.cbo期間From.FormattingEnabled = True
        Me.cbo期間From.Location = New System.Drawing.Point(278, 156)
        Me.cbo期間From.Name = "cbo期間From"
        Me.cbo期間From.Size = New System.Drawing.Size(20, 20)
        Me.cbo期間From.TabIndex = 0
        Me.cbo期間From.TabStop = False
        Me.cbo期間From.Tag = "4"
        Me.cbo期間From.Visible = False
        '
        'cbo期間To
        '
        Me.cbo期間To.FormattingEnabled = True
        Me.cbo期間To.Location = New System.Drawing.Point(456, 132)
        Me.cbo期間To.Name = "cbo期間To"
        Me.cbo期間To.Size = New System.Drawing.Size(20, 20)
        Me.cbo期間To.TabIndex = 0
        Me.cbo期間To.TabStop = False
        Me.cbo期間To.Tag = "5"
        Me.cbo期間To.Visible = False
        '
        'lbl期間から
        '
        Me.lbl期間から.BackColor = System.Drawing.Color.Transparent
        Me.lbl期間から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl期間から.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl期間から.ForeColor = System.Drawing.Color.Black
        Me.lbl期間から.Location = New System.Drawing.Point(298, 156)
        Me.lbl期間から.Name = "lbl期間から"
        Me.lbl期間から.Size = New System.Drawing.Size(25, 20)
        Me.lbl期間から.TabIndex = 0
        Me.lbl期間から.Tag = "4"
        Me.lbl期間から.Text = "～"
        Me.lbl期間から.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl期間から.Visible = False
        '
        'CntHP
        '
        Me.CntHP.Location = New System.Drawing.Point(0, 0)
        Me.CntHP.Name = "CntHP"
        Me.CntHP.Size = New System.Drawing.Size(1015, 100)
        Me.CntHP.TabIndex = 0
        Me.CntHP.TabStop = False
        '
        'CntFP
        '
        Me.CntFP.Location = New System.Drawing.Point(0, 613)
        Me.CntFP.Name = "CntFP"
        Me.CntFP.Size = New System.Drawing.Size(1015, 100)
        Me.CntFP.TabIndex = 0
        '
        'lblMemo1
        '
        Me.lblMemo1.BackColor = System.Drawing.Color.Transparent
        Me.lblMemo1.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMemo1.ForeColor = System.Drawing.Color.Blue
        Me.lblMemo1.Location = New System.Drawing.Point(0, 590)
        Me.lblMemo1.Name = "lblMemo1"
        Me.lblMemo1.Size = New System.Drawing.Size(1014, 21)
        Me.lblMemo1.TabIndex = 158
        Me.lblMemo1.Text = "店舗コードを入力してください　１－９９９"
        Me.lblMemo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnカナ検索
        '
        Me.btnカナ検索.Location = New System.Drawing.Point(376, 136)
        Me.btnカナ検索.Name = "btnカナ検索"
        Me.btnカナ検索.Size = New System.Drawing.Size(83, 20)
        Me.btnカナ検索.TabIndex = 3
        Me.btnカナ検索.Tag = "3"
        Me.btnカナ検索.Text = "F9 カナ検索"
        Me.btnカナ検索.UseVisualStyleBackColor = True
        Me.btnカナ検索.Visible = False
        '
        'dgv履歴
        '
        Me.dgv履歴.AllowUserToAddRows = False
        Me.dgv履歴.AllowUserToDeleteRows = False
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.White
        Me.dgv履歴.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle32
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle33.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle33.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv履歴.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle33
        Me.dgv履歴.GridColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgv履歴.Location = New System.Drawing.Point(512, 115)
        Me.dgv履歴.Name = "dgv履歴"
        Me.dgv履歴.ReadOnly = True
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle34.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle34.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv履歴.RowHeadersDefaultCellStyle = DataGridViewCellStyle34
        Me.dgv履歴.RowHeadersVisible = False
        Me.dgv履歴.RowTemplate.Height = 21
        Me.dgv履歴.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv履歴.Size = New System.Drawing.Size(489, 470)
        Me.dgv履歴.TabIndex = 159
        '
        'grpグループ1
        '
        Me.grpグループ1.Controls.Add(Me.lbl性別Value)
        Me.grpグループ1.Controls.Add(Me.lbl性別)
        Me.grpグループ1.Controls.Add(Me.lblメールValue)
        Me.grpグループ1.Controls.Add(Me.lblメール)
        Me.grpグループ1.Controls.Add(Me.lbl携帯番号Value)
        Me.grpグループ1.Controls.Add(Me.lbl携帯番号)
        Me.grpグループ1.Controls.Add(Me.lbl郵便番号)
        Me.grpグループ1.Controls.Add(Me.lbl住所3Value)
        Me.grpグループ1.Controls.Add(Me.lbl住所2Value)
        Me.grpグループ1.Controls.Add(Me.lbl住所1Value)
        Me.grpグループ1.Controls.Add(Me.lbl郵便番号Value)
        Me.grpグループ1.Controls.Add(Me.lbl住所)
        Me.grpグループ1.Controls.Add(Me.lbl電話番号Value)
        Me.grpグループ1.Controls.Add(Me.lbl電話番号)
        Me.grpグループ1.Controls.Add(Me.lbl年齢Value)
        Me.grpグループ1.Controls.Add(Me.lbl年齢)
        Me.grpグループ1.Controls.Add(Me.lbl生年月日Value)
        Me.grpグループ1.Controls.Add(Me.lbl生年月日)
        Me.grpグループ1.Controls.Add(Me.lbl顧客名Value)
        Me.grpグループ1.Controls.Add(Me.lbl顧客名)
        Me.grpグループ1.Location = New System.Drawing.Point(8, 182)
        Me.grpグループ1.Name = "grpグループ1"
        Me.grpグループ1.Size = New System.Drawing.Size(493, 184)
        Me.grpグループ1.TabIndex = 160
        Me.grpグループ1.TabStop = False
        Me.grpグループ1.Visible = False
        '
        'lbl性別Value
        '
        Me.lbl性別Value.BackColor = System.Drawing.Color.Transparent
        Me.lbl性別Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl性別Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl性別Value.ForeColor = System.Drawing.Color.Black
        Me.lbl性別Value.Location = New System.Drawing.Point(359, 71)
        Me.lbl性別Value.Name = "lbl性別Value"
        Me.lbl性別Value.Size = New System.Drawing.Size(126, 20)
        Me.lbl性別Value.TabIndex = 20
        Me.lbl性別Value.Tag = "1"
        Me.lbl性別Value.Text = "9"
        Me.lbl性別Value.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl性別Value.Visible = False
        '
        'lbl性別
        '
        Me.lbl性別.BackColor = System.Drawing.Color.LightBlue
        Me.lbl性別.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl性別.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl性別.ForeColor = System.Drawing.Color.Black
        Me.lbl性別.Location = New System.Drawing.Point(258, 71)
        Me.lbl性別.Name = "lbl性別"
        Me.lbl性別.Size = New System.Drawing.Size(100, 20)
        Me.lbl性別.TabIndex = 19
        Me.lbl性別.Tag = "1"
        Me.lbl性別.Text = "性別："
        Me.lbl性別.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl性別.Visible = False
        '
        'lblメールValue
        '
        Me.lblメールValue.BackColor = System.Drawing.Color.Transparent
        Me.lblメールValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblメールValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblメールValue.ForeColor = System.Drawing.Color.Black
        Me.lblメールValue.Location = New System.Drawing.Point(107, 151)
        Me.lblメールValue.Name = "lblメールValue"
        Me.lblメールValue.Size = New System.Drawing.Size(378, 20)
        Me.lblメールValue.TabIndex = 18
        Me.lblメールValue.Tag = "1"
        Me.lblメールValue.Text = "XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX"
        Me.lblメールValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblメールValue.Visible = False
        '
        'lblメール
        '
        Me.lblメール.BackColor = System.Drawing.Color.LightBlue
        Me.lblメール.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblメール.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblメール.ForeColor = System.Drawing.Color.Black
        Me.lblメール.Location = New System.Drawing.Point(6, 151)
        Me.lblメール.Name = "lblメール"
        Me.lblメール.Size = New System.Drawing.Size(100, 20)
        Me.lblメール.TabIndex = 17
        Me.lblメール.Tag = "1"
        Me.lblメール.Text = "ﾒｰﾙｱﾄﾞﾚｽ："
        Me.lblメール.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblメール.Visible = False
        '
        'lbl携帯番号Value
        '
        Me.lbl携帯番号Value.BackColor = System.Drawing.Color.Transparent
        Me.lbl携帯番号Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl携帯番号Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl携帯番号Value.ForeColor = System.Drawing.Color.Black
        Me.lbl携帯番号Value.Location = New System.Drawing.Point(359, 51)
        Me.lbl携帯番号Value.Name = "lbl携帯番号Value"
        Me.lbl携帯番号Value.Size = New System.Drawing.Size(126, 20)
        Me.lbl携帯番号Value.TabIndex = 16
        Me.lbl携帯番号Value.Tag = "1"
        Me.lbl携帯番号Value.Text = "XXXXXXXXXXXXXXX"
        Me.lbl携帯番号Value.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl携帯番号Value.Visible = False
        '
        'lbl携帯番号
        '
        Me.lbl携帯番号.BackColor = System.Drawing.Color.LightBlue
        Me.lbl携帯番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl携帯番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl携帯番号.ForeColor = System.Drawing.Color.Black
        Me.lbl携帯番号.Location = New System.Drawing.Point(258, 51)
        Me.lbl携帯番号.Name = "lbl携帯番号"
        Me.lbl携帯番号.Size = New System.Drawing.Size(100, 20)
        Me.lbl携帯番号.TabIndex = 15
        Me.lbl携帯番号.Tag = "1"
        Me.lbl携帯番号.Text = "携帯電話："
        Me.lbl携帯番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl携帯番号.Visible = False
        '
        'lbl郵便番号
        '
        Me.lbl郵便番号.BackColor = System.Drawing.Color.Transparent
        Me.lbl郵便番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl郵便番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl郵便番号.ForeColor = System.Drawing.Color.Black
        Me.lbl郵便番号.Location = New System.Drawing.Point(106, 71)
        Me.lbl郵便番号.Name = "lbl郵便番号"
        Me.lbl郵便番号.Size = New System.Drawing.Size(22, 20)
        Me.lbl郵便番号.TabIndex = 14
        Me.lbl郵便番号.Tag = "1"
        Me.lbl郵便番号.Text = "〒"
        Me.lbl郵便番号.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl郵便番号.Visible = False
        '
        'lbl住所3Value
        '
        Me.lbl住所3Value.BackColor = System.Drawing.Color.Transparent
        Me.lbl住所3Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl住所3Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl住所3Value.ForeColor = System.Drawing.Color.Black
        Me.lbl住所3Value.Location = New System.Drawing.Point(107, 131)
        Me.lbl住所3Value.Name = "lbl住所3Value"
        Me.lbl住所3Value.Size = New System.Drawing.Size(378, 20)
        Me.lbl住所3Value.TabIndex = 13
        Me.lbl住所3Value.Tag = "1"
        Me.lbl住所3Value.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.lbl住所3Value.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl住所3Value.Visible = False
        '
        'lbl住所2Value
        '
        Me.lbl住所2Value.BackColor = System.Drawing.Color.Transparent
        Me.lbl住所2Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl住所2Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl住所2Value.ForeColor = System.Drawing.Color.Black
        Me.lbl住所2Value.Location = New System.Drawing.Point(107, 111)
        Me.lbl住所2Value.Name = "lbl住所2Value"
        Me.lbl住所2Value.Size = New System.Drawing.Size(378, 20)
        Me.lbl住所2Value.TabIndex = 12
        Me.lbl住所2Value.Tag = "1"
        Me.lbl住所2Value.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.lbl住所2Value.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl住所2Value.Visible = False
        '
        'lbl住所1Value
        '
        Me.lbl住所1Value.BackColor = System.Drawing.Color.Transparent
        Me.lbl住所1Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl住所1Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl住所1Value.ForeColor = System.Drawing.Color.Black
        Me.lbl住所1Value.Location = New System.Drawing.Point(107, 91)
        Me.lbl住所1Value.Name = "lbl住所1Value"
        Me.lbl住所1Value.Size = New System.Drawing.Size(378, 20)
        Me.lbl住所1Value.TabIndex = 11
        Me.lbl住所1Value.Tag = "1"
        Me.lbl住所1Value.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.lbl住所1Value.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl住所1Value.Visible = False
        '
        'lbl郵便番号Value
        '
        Me.lbl郵便番号Value.BackColor = System.Drawing.Color.Transparent
        Me.lbl郵便番号Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl郵便番号Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl郵便番号Value.ForeColor = System.Drawing.Color.Black
        Me.lbl郵便番号Value.Location = New System.Drawing.Point(128, 71)
        Me.lbl郵便番号Value.Name = "lbl郵便番号Value"
        Me.lbl郵便番号Value.Size = New System.Drawing.Size(75, 20)
        Me.lbl郵便番号Value.TabIndex = 10
        Me.lbl郵便番号Value.Tag = "1"
        Me.lbl郵便番号Value.Text = "XXXXXXXX"
        Me.lbl郵便番号Value.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl郵便番号Value.Visible = False
        '
        'lbl住所
        '
        Me.lbl住所.BackColor = System.Drawing.Color.LightBlue
        Me.lbl住所.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl住所.ForeColor = System.Drawing.Color.Black
        Me.lbl住所.Location = New System.Drawing.Point(6, 71)
        Me.lbl住所.Name = "lbl住所"
        Me.lbl住所.Size = New System.Drawing.Size(100, 20)
        Me.lbl住所.TabIndex = 9
        Me.lbl住所.Tag = "1"
        Me.lbl住所.Text = "住所："
        Me.lbl住所.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl住所.Visible = False
        '
        'lbl電話番号Value
        '
        Me.lbl電話番号Value.BackColor = System.Drawing.Color.Transparent
        Me.lbl電話番号Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl電話番号Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl電話番号Value.ForeColor = System.Drawing.Color.Black
        Me.lbl電話番号Value.Location = New System.Drawing.Point(106, 51)
        Me.lbl電話番号Value.Name = "lbl電話番号Value"
        Me.lbl電話番号Value.Size = New System.Drawing.Size(127, 20)
        Me.lbl電話番号Value.TabIndex = 8
        Me.lbl電話番号Value.Tag = "1"
        Me.lbl電話番号Value.Text = "XXXXXXXXXXXXXXX"
        Me.lbl電話番号Value.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl電話番号Value.Visible = False
        '
        'lbl電話番号
        '
        Me.lbl電話番号.BackColor = System.Drawing.Color.LightBlue
        Me.lbl電話番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl電話番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl電話番号.ForeColor = System.Drawing.Color.Black
        Me.lbl電話番号.Location = New System.Drawing.Point(6, 51)
        Me.lbl電話番号.Name = "lbl電話番号"
        Me.lbl電話番号.Size = New System.Drawing.Size(100, 20)
        Me.lbl電話番号.TabIndex = 7
        Me.lbl電話番号.Tag = "1"
        Me.lbl電話番号.Text = "自宅電話："
        Me.lbl電話番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl電話番号.Visible = False
        '
        'lbl年齢Value
        '
        Me.lbl年齢Value.BackColor = System.Drawing.Color.Transparent
        Me.lbl年齢Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl年齢Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年齢Value.ForeColor = System.Drawing.Color.Black
        Me.lbl年齢Value.Location = New System.Drawing.Point(359, 31)
        Me.lbl年齢Value.Name = "lbl年齢Value"
        Me.lbl年齢Value.Size = New System.Drawing.Size(126, 20)
        Me.lbl年齢Value.TabIndex = 6
        Me.lbl年齢Value.Tag = "1"
        Me.lbl年齢Value.Text = "999 歳"
        Me.lbl年齢Value.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl年齢Value.Visible = False
        '
        'lbl年齢
        '
        Me.lbl年齢.BackColor = System.Drawing.Color.LightBlue
        Me.lbl年齢.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl年齢.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年齢.ForeColor = System.Drawing.Color.Black
        Me.lbl年齢.Location = New System.Drawing.Point(258, 31)
        Me.lbl年齢.Name = "lbl年齢"
        Me.lbl年齢.Size = New System.Drawing.Size(100, 20)
        Me.lbl年齢.TabIndex = 5
        Me.lbl年齢.Tag = "1"
        Me.lbl年齢.Text = "年齢："
        Me.lbl年齢.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl年齢.Visible = False
        '
        'lbl生年月日Value
        '
        Me.lbl生年月日Value.BackColor = System.Drawing.Color.Transparent
        Me.lbl生年月日Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl生年月日Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl生年月日Value.ForeColor = System.Drawing.Color.Black
        Me.lbl生年月日Value.Location = New System.Drawing.Point(106, 31)
        Me.lbl生年月日Value.Name = "lbl生年月日Value"
        Me.lbl生年月日Value.Size = New System.Drawing.Size(90, 20)
        Me.lbl生年月日Value.TabIndex = 4
        Me.lbl生年月日Value.Tag = "1"
        Me.lbl生年月日Value.Text = "9999/99/99"
        Me.lbl生年月日Value.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl生年月日Value.Visible = False
        '
        'lbl生年月日
        '
        Me.lbl生年月日.BackColor = System.Drawing.Color.LightBlue
        Me.lbl生年月日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl生年月日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl生年月日.ForeColor = System.Drawing.Color.Black
        Me.lbl生年月日.Location = New System.Drawing.Point(6, 31)
        Me.lbl生年月日.Name = "lbl生年月日"
        Me.lbl生年月日.Size = New System.Drawing.Size(100, 20)
        Me.lbl生年月日.TabIndex = 3
        Me.lbl生年月日.Tag = "1"
        Me.lbl生年月日.Text = "生年月日："
        Me.lbl生年月日.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl生年月日.Visible = False
        '
        'lbl顧客名Value
        '
        Me.lbl顧客名Value.BackColor = System.Drawing.Color.Transparent
        Me.lbl顧客名Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客名Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客名Value.ForeColor = System.Drawing.Color.Black
        Me.lbl顧客名Value.Location = New System.Drawing.Point(106, 11)
        Me.lbl顧客名Value.Name = "lbl顧客名Value"
        Me.lbl顧客名Value.Size = New System.Drawing.Size(250, 20)
        Me.lbl顧客名Value.TabIndex = 2
        Me.lbl顧客名Value.Tag = "1"
        Me.lbl顧客名Value.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.lbl顧客名Value.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl顧客名Value.Visible = False
        '
        'lbl顧客名
        '
        Me.lbl顧客名.BackColor = System.Drawing.Color.LightBlue
        Me.lbl顧客名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客名.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客名.ForeColor = System.Drawing.Color.Black
        Me.lbl顧客名.Location = New System.Drawing.Point(6, 11)
        Me.lbl顧客名.Name = "lbl顧客名"
        Me.lbl顧客名.Size = New System.Drawing.Size(100, 20)
        Me.lbl顧客名.TabIndex = 1
        Me.lbl顧客名.Tag = "1"
        Me.lbl顧客名.Text = "顧客名："
        Me.lbl顧客名.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl顧客名.Visible = False
        '
        'grpグループ2
        '
        Me.grpグループ2.Controls.Add(Me.lblポイントValue)
        Me.grpグループ2.Controls.Add(Me.lblポイント)
        Me.grpグループ2.Controls.Add(Me.lbl自由区分6Value)
        Me.grpグループ2.Controls.Add(Me.lbl自由区分6)
        Me.grpグループ2.Controls.Add(Me.lbl自由区分5Value)
        Me.grpグループ2.Controls.Add(Me.lbl自由区分5)
        Me.grpグループ2.Controls.Add(Me.lbl自由区分4Value)
        Me.grpグループ2.Controls.Add(Me.lbl自由区分4)
        Me.grpグループ2.Controls.Add(Me.lbl自由区分3Value)
        Me.grpグループ2.Controls.Add(Me.lbl自由区分3)
        Me.grpグループ2.Controls.Add(Me.lbl自由区分2Value)
        Me.grpグループ2.Controls.Add(Me.lbl自由区分2)
        Me.grpグループ2.Controls.Add(Me.lbl自由区分1Value)
        Me.grpグループ2.Controls.Add(Me.lbl自由区分1)
        Me.grpグループ2.Controls.Add(Me.lblDM発行Value)
        Me.grpグループ2.Controls.Add(Me.lblDM発行)
        Me.grpグループ2.Controls.Add(Me.lblランクValue)
        Me.grpグループ2.Controls.Add(Me.lblランク)
        Me.grpグループ2.Controls.Add(Me.lbl履歴Value)
        Me.grpグループ2.Controls.Add(Me.lbl履歴)
        Me.grpグループ2.Controls.Add(Me.lbl締日Value)
        Me.grpグループ2.Controls.Add(Me.lbl締日)
        Me.grpグループ2.Controls.Add(Me.lbl売掛Value)
        Me.grpグループ2.Controls.Add(Me.lbl売掛)
        Me.grpグループ2.Controls.Add(Me.lbl担当者Value)
        Me.grpグループ2.Controls.Add(Me.lbl結婚Value)
        Me.grpグループ2.Controls.Add(Me.lbl担当者)
        Me.grpグループ2.Controls.Add(Me.lbl加入店舗Value)
        Me.grpグループ2.Controls.Add(Me.lbl結婚)
        Me.grpグループ2.Controls.Add(Me.lbl職業Value)
        Me.grpグループ2.Controls.Add(Me.lbl職業)
        Me.grpグループ2.Controls.Add(Me.lbl入会日付Value)
        Me.grpグループ2.Controls.Add(Me.lbl加入店舗)
        Me.grpグループ2.Controls.Add(Me.lbl入会日付)
        Me.grpグループ2.Location = New System.Drawing.Point(8, 372)
        Me.grpグループ2.Name = "grpグループ2"
        Me.grpグループ2.Size = New System.Drawing.Size(493, 174)
        Me.grpグループ2.TabIndex = 161
        Me.grpグループ2.TabStop = False
        Me.grpグループ2.Visible = False
        '
        'lblポイントValue
        '
        Me.lblポイントValue.BackColor = System.Drawing.Color.Transparent
        Me.lblポイントValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblポイントValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblポイントValue.ForeColor = System.Drawing.Color.Black
        Me.lblポイントValue.Location = New System.Drawing.Point(140, 80)
        Me.lblポイントValue.Name = "lblポイントValue"
        Me.lblポイントValue.Size = New System.Drawing.Size(128, 20)
        Me.lblポイントValue.TabIndex = 40
        Me.lblポイントValue.Tag = "1"
        Me.lblポイントValue.Text = "9999"
        Me.lblポイントValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblポイントValue.Visible = False
        '
        'lblポイント
        '
        Me.lblポイント.BackColor = System.Drawing.Color.LightBlue
        Me.lblポイント.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblポイント.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblポイント.ForeColor = System.Drawing.Color.Black
        Me.lblポイント.Location = New System.Drawing.Point(40, 80)
        Me.lblポイント.Name = "lblポイント"
        Me.lblポイント.Size = New System.Drawing.Size(100, 20)
        Me.lblポイント.TabIndex = 39
        Me.lblポイント.Tag = "1"
        Me.lblポイント.Text = "ポイント："
        Me.lblポイント.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblポイント.Visible = False
        '
        'lbl自由区分6Value
        '
        Me.lbl自由区分6Value.BackColor = System.Drawing.Color.Transparent
        Me.lbl自由区分6Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由区分6Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由区分6Value.ForeColor = System.Drawing.Color.Black
        Me.lbl自由区分6Value.Location = New System.Drawing.Point(360, 151)
        Me.lbl自由区分6Value.Name = "lbl自由区分6Value"
        Me.lbl自由区分6Value.Size = New System.Drawing.Size(128, 20)
        Me.lbl自由区分6Value.TabIndex = 38
        Me.lbl自由区分6Value.Tag = "1"
        Me.lbl自由区分6Value.Text = "9999"
        Me.lbl自由区分6Value.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl自由区分6Value.Visible = False
        '
        'lbl自由区分6
        '
        Me.lbl自由区分6.BackColor = System.Drawing.Color.LightBlue
        Me.lbl自由区分6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由区分6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由区分6.ForeColor = System.Drawing.Color.Black
        Me.lbl自由区分6.Location = New System.Drawing.Point(260, 152)
        Me.lbl自由区分6.Name = "lbl自由区分6"
        Me.lbl自由区分6.Size = New System.Drawing.Size(100, 20)
        Me.lbl自由区分6.TabIndex = 37
        Me.lbl自由区分6.Tag = "1"
        Me.lbl自由区分6.Text = "自由区分6："
        Me.lbl自由区分6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl自由区分6.Visible = False
        '
        'lbl自由区分5Value
        '
        Me.lbl自由区分5Value.BackColor = System.Drawing.Color.Transparent
        Me.lbl自由区分5Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由区分5Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由区分5Value.ForeColor = System.Drawing.Color.Black
        Me.lbl自由区分5Value.Location = New System.Drawing.Point(360, 131)
        Me.lbl自由区分5Value.Name = "lbl自由区分5Value"
        Me.lbl自由区分5Value.Size = New System.Drawing.Size(128, 20)
        Me.lbl自由区分5Value.TabIndex = 36
        Me.lbl自由区分5Value.Tag = "1"
        Me.lbl自由区分5Value.Text = "9999"
        Me.lbl自由区分5Value.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl自由区分5Value.Visible = False
        '
        'lbl自由区分5
        '
        Me.lbl自由区分5.BackColor = System.Drawing.Color.LightBlue
        Me.lbl自由区分5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由区分5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由区分5.ForeColor = System.Drawing.Color.Black
        Me.lbl自由区分5.Location = New System.Drawing.Point(260, 132)
        Me.lbl自由区分5.Name = "lbl自由区分5"
        Me.lbl自由区分5.Size = New System.Drawing.Size(100, 20)
        Me.lbl自由区分5.TabIndex = 35
        Me.lbl自由区分5.Tag = "1"
        Me.lbl自由区分5.Text = "自由区分5："
        Me.lbl自由区分5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl自由区分5.Visible = False
        '
        'lbl自由区分4Value
        '
        Me.lbl自由区分4Value.BackColor = System.Drawing.Color.Transparent
        Me.lbl自由区分4Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由区分4Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由区分4Value.ForeColor = System.Drawing.Color.Black
        Me.lbl自由区分4Value.Location = New System.Drawing.Point(360, 111)
        Me.lbl自由区分4Value.Name = "lbl自由区分4Value"
        Me.lbl自由区分4Value.Size = New System.Drawing.Size(128, 20)
        Me.lbl自由区分4Value.TabIndex = 34
        Me.lbl自由区分4Value.Tag = "1"
        Me.lbl自由区分4Value.Text = "9999"
        Me.lbl自由区分4Value.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl自由区分4Value.Visible = False
        '
        'lbl自由区分4
        '
        Me.lbl自由区分4.BackColor = System.Drawing.Color.LightBlue
        Me.lbl自由区分4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由区分4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由区分4.ForeColor = System.Drawing.Color.Black
        Me.lbl自由区分4.Location = New System.Drawing.Point(260, 112)
        Me.lbl自由区分4.Name = "lbl自由区分4"
        Me.lbl自由区分4.Size = New System.Drawing.Size(100, 20)
        Me.lbl自由区分4.TabIndex = 33
        Me.lbl自由区分4.Tag = "1"
        Me.lbl自由区分4.Text = "自由区分4："
        Me.lbl自由区分4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl自由区分4.Visible = False
        '
        'lbl自由区分3Value
        '
        Me.lbl自由区分3Value.BackColor = System.Drawing.Color.Transparent
        Me.lbl自由区分3Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由区分3Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由区分3Value.ForeColor = System.Drawing.Color.Black
        Me.lbl自由区分3Value.Location = New System.Drawing.Point(360, 91)
        Me.lbl自由区分3Value.Name = "lbl自由区分3Value"
        Me.lbl自由区分3Value.Size = New System.Drawing.Size(128, 20)
        Me.lbl自由区分3Value.TabIndex = 32
        Me.lbl自由区分3Value.Tag = "1"
        Me.lbl自由区分3Value.Text = "9999"
        Me.lbl自由区分3Value.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl自由区分3Value.Visible = False
        '
        'lbl自由区分3
        '
        Me.lbl自由区分3.BackColor = System.Drawing.Color.LightBlue
        Me.lbl自由区分3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由区分3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由区分3.ForeColor = System.Drawing.Color.Black
        Me.lbl自由区分3.Location = New System.Drawing.Point(260, 92)
        Me.lbl自由区分3.Name = "lbl自由区分3"
        Me.lbl自由区分3.Size = New System.Drawing.Size(100, 20)
        Me.lbl自由区分3.TabIndex = 31
        Me.lbl自由区分3.Tag = "1"
        Me.lbl自由区分3.Text = "自由区分3："
        Me.lbl自由区分3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl自由区分3.Visible = False
        '
        'lbl自由区分2Value
        '
        Me.lbl自由区分2Value.BackColor = System.Drawing.Color.Transparent
        Me.lbl自由区分2Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由区分2Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由区分2Value.ForeColor = System.Drawing.Color.Black
        Me.lbl自由区分2Value.Location = New System.Drawing.Point(360, 71)
        Me.lbl自由区分2Value.Name = "lbl自由区分2Value"
        Me.lbl自由区分2Value.Size = New System.Drawing.Size(128, 20)
        Me.lbl自由区分2Value.TabIndex = 30
        Me.lbl自由区分2Value.Tag = "1"
        Me.lbl自由区分2Value.Text = "9999"
        Me.lbl自由区分2Value.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl自由区分2Value.Visible = False
        '
        'lbl自由区分2
        '
        Me.lbl自由区分2.BackColor = System.Drawing.Color.LightBlue
        Me.lbl自由区分2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由区分2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由区分2.ForeColor = System.Drawing.Color.Black
        Me.lbl自由区分2.Location = New System.Drawing.Point(260, 72)
        Me.lbl自由区分2.Name = "lbl自由区分2"
        Me.lbl自由区分2.Size = New System.Drawing.Size(100, 20)
        Me.lbl自由区分2.TabIndex = 29
        Me.lbl自由区分2.Tag = "1"
        Me.lbl自由区分2.Text = "自由区分2："
        Me.lbl自由区分2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl自由区分2.Visible = False
        '
        'lbl自由区分1Value
        '
        Me.lbl自由区分1Value.BackColor = System.Drawing.Color.Transparent
        Me.lbl自由区分1Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由区分1Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由区分1Value.ForeColor = System.Drawing.Color.Black
        Me.lbl自由区分1Value.Location = New System.Drawing.Point(360, 51)
        Me.lbl自由区分1Value.Name = "lbl自由区分1Value"
        Me.lbl自由区分1Value.Size = New System.Drawing.Size(128, 20)
        Me.lbl自由区分1Value.TabIndex = 28
        Me.lbl自由区分1Value.Tag = "1"
        Me.lbl自由区分1Value.Text = "9999"
        Me.lbl自由区分1Value.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl自由区分1Value.Visible = False
        '
        'lbl自由区分1
        '
        Me.lbl自由区分1.BackColor = System.Drawing.Color.LightBlue
        Me.lbl自由区分1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl自由区分1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl自由区分1.ForeColor = System.Drawing.Color.Black
        Me.lbl自由区分1.Location = New System.Drawing.Point(260, 52)
        Me.lbl自由区分1.Name = "lbl自由区分1"
        Me.lbl自由区分1.Size = New System.Drawing.Size(100, 20)
        Me.lbl自由区分1.TabIndex = 27
        Me.lbl自由区分1.Tag = "1"
        Me.lbl自由区分1.Text = "自由区分1："
        Me.lbl自由区分1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl自由区分1.Visible = False
        '
        'lblDM発行Value
        '
        Me.lblDM発行Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDM発行Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDM発行Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDM発行Value.ForeColor = System.Drawing.Color.Black
        Me.lblDM発行Value.Location = New System.Drawing.Point(360, 31)
        Me.lblDM発行Value.Name = "lblDM発行Value"
        Me.lblDM発行Value.Size = New System.Drawing.Size(128, 20)
        Me.lblDM発行Value.TabIndex = 26
        Me.lblDM発行Value.Tag = "1"
        Me.lblDM発行Value.Text = "9"
        Me.lblDM発行Value.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDM発行Value.Visible = False
        '
        'lblDM発行
        '
        Me.lblDM発行.BackColor = System.Drawing.Color.LightBlue
        Me.lblDM発行.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDM発行.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDM発行.ForeColor = System.Drawing.Color.Black
        Me.lblDM発行.Location = New System.Drawing.Point(260, 32)
        Me.lblDM発行.Name = "lblDM発行"
        Me.lblDM発行.Size = New System.Drawing.Size(100, 20)
        Me.lblDM発行.TabIndex = 25
        Me.lblDM発行.Tag = "1"
        Me.lblDM発行.Text = "DM発行："
        Me.lblDM発行.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDM発行.Visible = False
        '
        'lblランクValue
        '
        Me.lblランクValue.BackColor = System.Drawing.Color.Transparent
        Me.lblランクValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblランクValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblランクValue.ForeColor = System.Drawing.Color.Black
        Me.lblランクValue.Location = New System.Drawing.Point(360, 11)
        Me.lblランクValue.Name = "lblランクValue"
        Me.lblランクValue.Size = New System.Drawing.Size(128, 20)
        Me.lblランクValue.TabIndex = 24
        Me.lblランクValue.Tag = "1"
        Me.lblランクValue.Text = "99"
        Me.lblランクValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblランクValue.Visible = False
        '
        'lblランク
        '
        Me.lblランク.BackColor = System.Drawing.Color.LightBlue
        Me.lblランク.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblランク.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblランク.ForeColor = System.Drawing.Color.Black
        Me.lblランク.Location = New System.Drawing.Point(260, 12)
        Me.lblランク.Name = "lblランク"
        Me.lblランク.Size = New System.Drawing.Size(100, 20)
        Me.lblランク.TabIndex = 23
        Me.lblランク.Tag = "1"
        Me.lblランク.Text = "ランク："
        Me.lblランク.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblランク.Visible = False
        '
        'lbl履歴Value
        '
        Me.lbl履歴Value.BackColor = System.Drawing.Color.Transparent
        Me.lbl履歴Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl履歴Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl履歴Value.ForeColor = System.Drawing.Color.Black
        Me.lbl履歴Value.Location = New System.Drawing.Point(106, 111)
        Me.lbl履歴Value.Name = "lbl履歴Value"
        Me.lbl履歴Value.Size = New System.Drawing.Size(128, 20)
        Me.lbl履歴Value.TabIndex = 22
        Me.lbl履歴Value.Tag = "1"
        Me.lbl履歴Value.Text = "9"
        Me.lbl履歴Value.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl履歴Value.Visible = False
        '
        'lbl履歴
        '
        Me.lbl履歴.BackColor = System.Drawing.Color.LightBlue
        Me.lbl履歴.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl履歴.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl履歴.ForeColor = System.Drawing.Color.Black
        Me.lbl履歴.Location = New System.Drawing.Point(6, 111)
        Me.lbl履歴.Name = "lbl履歴"
        Me.lbl履歴.Size = New System.Drawing.Size(100, 20)
        Me.lbl履歴.TabIndex = 21
        Me.lbl履歴.Tag = "1"
        Me.lbl履歴.Text = "履歴："
        Me.lbl履歴.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl履歴.Visible = False
        '
        'lbl締日Value
        '
        Me.lbl締日Value.BackColor = System.Drawing.Color.Transparent
        Me.lbl締日Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl締日Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl締日Value.ForeColor = System.Drawing.Color.Black
        Me.lbl締日Value.Location = New System.Drawing.Point(106, 91)
        Me.lbl締日Value.Name = "lbl締日Value"
        Me.lbl締日Value.Size = New System.Drawing.Size(128, 20)
        Me.lbl締日Value.TabIndex = 20
        Me.lbl締日Value.Tag = "1"
        Me.lbl締日Value.Text = "99"
        Me.lbl締日Value.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl締日Value.Visible = False
        '
        'lbl締日
        '
        Me.lbl締日.BackColor = System.Drawing.Color.LightBlue
        Me.lbl締日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl締日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl締日.ForeColor = System.Drawing.Color.Black
        Me.lbl締日.Location = New System.Drawing.Point(6, 91)
        Me.lbl締日.Name = "lbl締日"
        Me.lbl締日.Size = New System.Drawing.Size(100, 20)
        Me.lbl締日.TabIndex = 19
        Me.lbl締日.Tag = "1"
        Me.lbl締日.Text = "締日："
        Me.lbl締日.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl締日.Visible = False
        '
        'lbl売掛Value
        '
        Me.lbl売掛Value.BackColor = System.Drawing.Color.Transparent
        Me.lbl売掛Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl売掛Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl売掛Value.ForeColor = System.Drawing.Color.Black
        Me.lbl売掛Value.Location = New System.Drawing.Point(106, 71)
        Me.lbl売掛Value.Name = "lbl売掛Value"
        Me.lbl売掛Value.Size = New System.Drawing.Size(128, 20)
        Me.lbl売掛Value.TabIndex = 18
        Me.lbl売掛Value.Tag = "1"
        Me.lbl売掛Value.Text = "9"
        Me.lbl売掛Value.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl売掛Value.Visible = False
        '
        'lbl売掛
        '
        Me.lbl売掛.BackColor = System.Drawing.Color.LightBlue
        Me.lbl売掛.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl売掛.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl売掛.ForeColor = System.Drawing.Color.Black
        Me.lbl売掛.Location = New System.Drawing.Point(6, 71)
        Me.lbl売掛.Name = "lbl売掛"
        Me.lbl売掛.Size = New System.Drawing.Size(100, 20)
        Me.lbl売掛.TabIndex = 17
        Me.lbl売掛.Tag = "1"
        Me.lbl売掛.Text = "売掛："
        Me.lbl売掛.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl売掛.Visible = False
        '
        'lbl担当者Value
        '
        Me.lbl担当者Value.BackColor = System.Drawing.Color.Transparent
        Me.lbl担当者Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl担当者Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl担当者Value.ForeColor = System.Drawing.Color.Black
        Me.lbl担当者Value.Location = New System.Drawing.Point(106, 51)
        Me.lbl担当者Value.Name = "lbl担当者Value"
        Me.lbl担当者Value.Size = New System.Drawing.Size(128, 20)
        Me.lbl担当者Value.TabIndex = 16
        Me.lbl担当者Value.Tag = "1"
        Me.lbl担当者Value.Text = "99999"
        Me.lbl担当者Value.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl担当者Value.Visible = False
        '
        'lbl結婚Value
        '
        Me.lbl結婚Value.BackColor = System.Drawing.Color.Transparent
        Me.lbl結婚Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl結婚Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl結婚Value.ForeColor = System.Drawing.Color.Black
        Me.lbl結婚Value.Location = New System.Drawing.Point(106, 131)
        Me.lbl結婚Value.Name = "lbl結婚Value"
        Me.lbl結婚Value.Size = New System.Drawing.Size(128, 20)
        Me.lbl結婚Value.TabIndex = 15
        Me.lbl結婚Value.Tag = "1"
        Me.lbl結婚Value.Text = "9"
        Me.lbl結婚Value.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl結婚Value.Visible = False
        '
        'lbl担当者
        '
        Me.lbl担当者.BackColor = System.Drawing.Color.LightBlue
        Me.lbl担当者.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl担当者.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl担当者.ForeColor = System.Drawing.Color.Black
        Me.lbl担当者.Location = New System.Drawing.Point(6, 51)
        Me.lbl担当者.Name = "lbl担当者"
        Me.lbl担当者.Size = New System.Drawing.Size(100, 20)
        Me.lbl担当者.TabIndex = 9
        Me.lbl担当者.Tag = "1"
        Me.lbl担当者.Text = "担当者："
        Me.lbl担当者.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl担当者.Visible = False
        '
        'lbl加入店舗Value
        '
        Me.lbl加入店舗Value.BackColor = System.Drawing.Color.Transparent
        Me.lbl加入店舗Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl加入店舗Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl加入店舗Value.ForeColor = System.Drawing.Color.Black
        Me.lbl加入店舗Value.Location = New System.Drawing.Point(106, 31)
        Me.lbl加入店舗Value.Name = "lbl加入店舗Value"
        Me.lbl加入店舗Value.Size = New System.Drawing.Size(128, 20)
        Me.lbl加入店舗Value.TabIndex = 8
        Me.lbl加入店舗Value.Tag = "1"
        Me.lbl加入店舗Value.Text = "99999"
        Me.lbl加入店舗Value.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl加入店舗Value.Visible = False
        '
        'lbl結婚
        '
        Me.lbl結婚.BackColor = System.Drawing.Color.LightBlue
        Me.lbl結婚.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl結婚.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl結婚.ForeColor = System.Drawing.Color.Black
        Me.lbl結婚.Location = New System.Drawing.Point(6, 131)
        Me.lbl結婚.Name = "lbl結婚"
        Me.lbl結婚.Size = New System.Drawing.Size(100, 20)
        Me.lbl結婚.TabIndex = 7
        Me.lbl結婚.Tag = "1"
        Me.lbl結婚.Text = "結婚："
        Me.lbl結婚.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl結婚.Visible = False
        '
        'lbl職業Value
        '
        Me.lbl職業Value.BackColor = System.Drawing.Color.Transparent
        Me.lbl職業Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl職業Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl職業Value.ForeColor = System.Drawing.Color.Black
        Me.lbl職業Value.Location = New System.Drawing.Point(106, 151)
        Me.lbl職業Value.Name = "lbl職業Value"
        Me.lbl職業Value.Size = New System.Drawing.Size(128, 20)
        Me.lbl職業Value.TabIndex = 6
        Me.lbl職業Value.Tag = "1"
        Me.lbl職業Value.Text = "9999"
        Me.lbl職業Value.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl職業Value.Visible = False
        '
        'lbl職業
        '
        Me.lbl職業.BackColor = System.Drawing.Color.LightBlue
        Me.lbl職業.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl職業.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl職業.ForeColor = System.Drawing.Color.Black
        Me.lbl職業.Location = New System.Drawing.Point(6, 151)
        Me.lbl職業.Name = "lbl職業"
        Me.lbl職業.Size = New System.Drawing.Size(100, 20)
        Me.lbl職業.TabIndex = 5
        Me.lbl職業.Tag = "1"
        Me.lbl職業.Text = "職業："
        Me.lbl職業.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl職業.Visible = False
        '
        'lbl入会日付Value
        '
        Me.lbl入会日付Value.BackColor = System.Drawing.Color.Transparent
        Me.lbl入会日付Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl入会日付Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl入会日付Value.ForeColor = System.Drawing.Color.Black
        Me.lbl入会日付Value.Location = New System.Drawing.Point(106, 11)
        Me.lbl入会日付Value.Name = "lbl入会日付Value"
        Me.lbl入会日付Value.Size = New System.Drawing.Size(128, 20)
        Me.lbl入会日付Value.TabIndex = 4
        Me.lbl入会日付Value.Tag = "1"
        Me.lbl入会日付Value.Text = "9999/99/99"
        Me.lbl入会日付Value.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl入会日付Value.Visible = False
        '
        'lbl加入店舗
        '
        Me.lbl加入店舗.BackColor = System.Drawing.Color.LightBlue
        Me.lbl加入店舗.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl加入店舗.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl加入店舗.ForeColor = System.Drawing.Color.Black
        Me.lbl加入店舗.Location = New System.Drawing.Point(6, 31)
        Me.lbl加入店舗.Name = "lbl加入店舗"
        Me.lbl加入店舗.Size = New System.Drawing.Size(100, 20)
        Me.lbl加入店舗.TabIndex = 3
        Me.lbl加入店舗.Tag = "1"
        Me.lbl加入店舗.Text = "加入店舗："
        Me.lbl加入店舗.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl加入店舗.Visible = False
        '
        'lbl入会日付
        '
        Me.lbl入会日付.BackColor = System.Drawing.Color.LightBlue
        Me.lbl入会日付.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl入会日付.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl入会日付.ForeColor = System.Drawing.Color.Black
        Me.lbl入会日付.Location = New System.Drawing.Point(6, 11)
        Me.lbl入会日付.Name = "lbl入会日付"
        Me.lbl入会日付.Size = New System.Drawing.Size(100, 20)
        Me.lbl入会日付.TabIndex = 1
        Me.lbl入会日付.Tag = "1"
        Me.lbl入会日付.Text = "入会日付："
        Me.lbl入会日付.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl入会日付.Visible = False
        '
        'grpグループ3
        '
        Me.grpグループ3.Controls.Add(Me.lbl備考Value)
        Me.grpグループ3.Controls.Add(Me.lbl備考)
        Me.grpグループ3.Location = New System.Drawing.Point(8, 552)
        Me.grpグループ3.Name = "grpグループ3"
        Me.grpグループ3.Size = New System.Drawing.Size(493, 35)
        Me.grpグループ3.TabIndex = 162
        Me.grpグループ3.TabStop = False
        Me.grpグループ3.Visible = False
        '
        'lbl備考Value
        '
        Me.lbl備考Value.BackColor = System.Drawing.Color.Transparent
        Me.lbl備考Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl備考Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl備考Value.ForeColor = System.Drawing.Color.Black
        Me.lbl備考Value.Location = New System.Drawing.Point(106, 11)
        Me.lbl備考Value.Name = "lbl備考Value"
        Me.lbl備考Value.Size = New System.Drawing.Size(382, 20)
        Me.lbl備考Value.TabIndex = 4
        Me.lbl備考Value.Tag = "1"
        Me.lbl備考Value.Text = "XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX"
        Me.lbl備考Value.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl備考Value.Visible = False
        '
        'lbl備考
        '
        Me.lbl備考.BackColor = System.Drawing.Color.LightBlue
        Me.lbl備考.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl備考.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl備考.ForeColor = System.Drawing.Color.Black
        Me.lbl備考.Location = New System.Drawing.Point(6, 11)
        Me.lbl備考.Name = "lbl備考"
        Me.lbl備考.Size = New System.Drawing.Size(100, 20)
        Me.lbl備考.TabIndex = 1
        Me.lbl備考.Tag = "1"
        Me.lbl備考.Text = "備考："
        Me.lbl備考.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl備考.Visible = False
        '
        'txtカード番号
        '
        Me.txtカード番号.BackColor = System.Drawing.SystemColors.Window
        Me.txtカード番号.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtカード番号.Location = New System.Drawing.Point(128, 106)
        Me.txtカード番号.MaxLength = 14
        Me.txtカード番号.Name = "txtカード番号"
        Me.txtカード番号.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.HANKAKU
        Me.txtカード番号.NnsDecimal = 0
        Me.txtカード番号.NnsDefault = ""
        Me.txtカード番号.NnsErrValue = False
        Me.txtカード番号.NnsExitCheck = True
        Me.txtカード番号.NnsFormat = "#0"
        Me.txtカード番号.NnsMaxByte = 13
        Me.txtカード番号.NnsMaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.txtカード番号.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtカード番号.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txtカード番号.NnsMsg = ""
        Me.txtカード番号.NnsNextFocus = True
        Me.txtカード番号.NnsOnlyChar = ""
        Me.txtカード番号.NnsSelAll = True
        Me.txtカード番号.Nnsﾏｲﾅｽ = False
        Me.txtカード番号.Size = New System.Drawing.Size(126, 20)
        Me.txtカード番号.TabIndex = 164
        Me.txtカード番号.Tag = "1"
        Me.txtカード番号.Text = "12345678901234"
        Me.txtカード番号.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtカード番号.Visible = False
        '
        'lblカード番号
        '
        Me.lblカード番号.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblカード番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblカード番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblカード番号.ForeColor = System.Drawing.Color.Black
        Me.lblカード番号.Location = New System.Drawing.Point(9, 106)
        Me.lblカード番号.Name = "lblカード番号"
        Me.lblカード番号.Size = New System.Drawing.Size(100, 20)
        Me.lblカード番号.TabIndex = 163
        Me.lblカード番号.Tag = "1"
        Me.lblカード番号.Text = "顧客番号："
        Me.lblカード番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblカード番号.Visible = False
        '
        'mFrmMT1005
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1013, 713)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtカード番号)
        Me.Controls.Add(Me.lblカード番号)
        Me.Controls.Add(Me.grpグループ3)
        Me.Controls.Add(Me.grpグループ2)
        Me.Controls.Add(Me.grpグループ1)
        Me.Controls.Add(Me.dgv履歴)
        Me.Controls.Add(Me.btnカナ検索)
        Me.Controls.Add(Me.lblMemo1)
        Me.Controls.Add(Me.CntFP)
        Me.Controls.Add(Me.CntHP)
        Me.Controls.Add(Me.lbl期間から)
        Me.Controls.Add(Me.cbo期間To)
        Me.Controls.Add(Me.cbo期間From)
        Me.Controls.Add(Me.txt期間To)
        Me.Controls.Add(Me.txt期間From)
        Me.Controls.Add(Me.txtフリガナ)
        Me.Controls.Add(Me.txt顧客番号)
        Me.Controls.Add(Me.lbl期間)
        Me.Controls.Add(Me.lblフリガナ)
        Me.Controls.Add(Me.lbl顧客番号)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.KeyPreview = True
        Me.Name = "mFrmMT1005"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "MT1005 顧客売上履歴問合せ"
        CType(Me.dgv履歴, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpグループ1.ResumeLayout(False)
        Me.grpグループ2.ResumeLayout(False)
        Me.grpグループ3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
