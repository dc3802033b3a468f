Partial Class FrmMT1005_実績
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl本年 = New System.Windows.Forms.Label
        Me.lbl前年 = New System.Windows.Forms.Label
        Me.lbl本年来店数 = New System.Windows.Forms.Label
        Me.lbl本年買上額 = New System.Windows.Forms.Label
        Me.lbl前年買上額 = New System.Windows.Forms.Label
        Me.lbl前年来店数 = New System.Windows.Forms.Label
        Me.lbl本年月01来店数 = New System.Windows.Forms.Label
        Me.lbl月01 = New System.Windows.Forms.Label
        Me.lbl月02 = New System.Windows.Forms.Label
        Me.lbl月03 = New System.Windows.Forms.Label
        Me.lbl月04 = New System.Windows.Forms.Label
        Me.lbl月05 = New System.Windows.Forms.Label
        Me.lbl月06 = New System.Windows.Forms.Label
        Me.lbl月07 = New System.Windows.Forms.Label
        Me.lbl月08 = New System.Windows.Forms.Label
        Me.lbl月09 = New System.Windows.Forms.Label
        Me.lbl月10 = New System.Windows.Forms.Label
        Me.lbl月11 = New System.Windows.Forms.Label
        Me.lbl月12 = New System.Windows.Forms.Label
        Me.lbl本年月02来店数 = New System.Windows.Forms.Label
        Me.lbl本年月03来店数 = New System.Windows.Forms.Label
        Me.lbl本年月04来店数 = New System.Windows.Forms.Label
        Me.lbl本年月05来店数 = New System.Windows.Forms.Label
        Me.lbl本年月06来店数 = New System.Windows.Forms.Label
        Me.lbl本年月07来店数 = New System.Windows.Forms.Label
        Me.lbl本年月08来店数 = New System.Windows.Forms.Label
        Me.lbl本年月09来店数 = New System.Windows.Forms.Label
        Me.lbl本年月10来店数 = New System.Windows.Forms.Label
        Me.lbl本年月11来店数 = New System.Windows.Forms.Label
        Me.lbl本年月12来店数 = New System.Windows.Forms.Label
        Me.lbl本年月01買上額 = New System.Windows.Forms.Label
        Me.lbl本年月02買上額 = New System.Windows.Forms.Label
        Me.lbl本年月03買上額 = New System.Windows.Forms.Label
        Me.lbl本年月04買上額 = New System.Windows.Forms.Label
        Me.lbl本年月05買上額 = New System.Windows.Forms.Label
        Me.lbl本年月06買上額 = New System.Windows.Forms.Label
        Me.lbl本年月07買上額 = New System.Windows.Forms.Label
        Me.lbl本年月08買上額 = New System.Windows.Forms.Label
        Me.lbl本年月09買上額 = New System.Windows.Forms.Label
        Me.lbl本年月10買上額 = New System.Windows.Forms.Label
        Me.lbl本年月11買上額 = New System.Windows.Forms.Label
        Me.lbl本年月12買上額 = New System.Windows.Forms.Label
        Me.lbl前年月12買上額 = New System.Windows.Forms.Label
        Me.lbl前年月11買上額 = New System.Windows.Forms.Label
        Me.lbl前年月10買上額 = New System.Windows.Forms.Label
        Me.lbl前年月09買上額 = New System.Windows.Forms.Label
        Me.lbl前年月08買上額 = New System.Windows.Forms.Label
        Me.lbl前年月07買上額 = New System.Windows.Forms.Label
        Me.lbl前年月06買上額 = New System.Windows.Forms.Label
        Me.lbl前年月05買上額 = New System.Windows.Forms.Label
        Me.lbl前年月04買上額 = New System.Windows.Forms.Label
        Me.lbl前年月03買上額 = New System.Windows.Forms.Label
        Me.lbl前年月02買上額 = New System.Windows.Forms.Label
        Me.lbl前年月01買上額 = New System.Windows.Forms.Label
        Me.lbl前年月12来店数 = New System.Windows.Forms.Label
        Me.lbl前年月11来店数 = New System.Windows.Forms.Label
        Me.lbl前年月10来店数 = New System.Windows.Forms.Label
        Me.lbl前年月09来店数 = New System.Windows.Forms.Label
        Me.lbl前年月08来店数 = New System.Windows.Forms.Label
        Me.lbl前年月07来店数 = New System.Windows.Forms.Label
        Me.lbl前年月06来店数 = New System.Windows.Forms.Label
        Me.lbl前年月05来店数 = New System.Windows.Forms.Label
        Me.lbl前年月04来店数 = New System.Windows.Forms.Label
        Me.lbl前年月03来店数 = New System.Windows.Forms.Label
        Me.lbl前年月02来店数 = New System.Windows.Forms.Label
        Me.lbl前年月01来店数 = New System.Windows.Forms.Label
        Me.lbl当月買上額 = New System.Windows.Forms.Label
        Me.lbl当月買上額Value = New System.Windows.Forms.Label
        Me.lbl当月点数 = New System.Windows.Forms.Label
        Me.lbl当期買上額 = New System.Windows.Forms.Label
        Me.lbl当期点数 = New System.Windows.Forms.Label
        Me.lbl当期買上額Value = New System.Windows.Forms.Label
        Me.lbl当月点数Value = New System.Windows.Forms.Label
        Me.lbl当期点数Value = New System.Windows.Forms.Label
        Me.lbl累計点数Value = New System.Windows.Forms.Label
        Me.lbl累計買上額Value = New System.Windows.Forms.Label
        Me.lbl累計点数 = New System.Windows.Forms.Label
        Me.lbl累計買上額 = New System.Windows.Forms.Label
        Me.lbl最終日データ = New System.Windows.Forms.Label
        Me.lbl売掛情報 = New System.Windows.Forms.Label
        Me.lbl最終買上日 = New System.Windows.Forms.Label
        Me.lbl最終買上額 = New System.Windows.Forms.Label
        Me.lbl最終買上額Value = New System.Windows.Forms.Label
        Me.lbl最終買上日Value = New System.Windows.Forms.Label
        Me.lbl売掛残高Value = New System.Windows.Forms.Label
        Me.lbl売掛残高 = New System.Windows.Forms.Label
        Me.lbl過去ポイント = New System.Windows.Forms.Label
        Me.lbl過去ポイントValue = New System.Windows.Forms.Label
        Me.lbl現在ポイントValue = New System.Windows.Forms.Label
        Me.lbl現在ポイント = New System.Windows.Forms.Label
        Me.lbl累計ポイントValue = New System.Windows.Forms.Label
        Me.lbl累計ポイント = New System.Windows.Forms.Label
        Me.CntFP86 = New cntFkeyPanel86.cntFkeyPanel86
        Me.SuspendLayout()
        '
        'lbl本年
        '
        Me.lbl本年.BackColor = System.Drawing.Color.LightBlue
        Me.lbl本年.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl本年.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本年.ForeColor = System.Drawing.Color.Black
        Me.lbl本年.Location = New System.Drawing.Point(136, 14)
        Me.lbl本年.Name = "lbl本年"
        Me.lbl本年.Size = New System.Drawing.Size(240, 20)
        Me.lbl本年.TabIndex = 1
        Me.lbl本年.Tag = "1"
        Me.lbl本年.Text = "本年"
        Me.lbl本年.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl本年.Visible = False
        '
        'lbl前年
        '
        Me.lbl前年.BackColor = System.Drawing.Color.LightBlue
        Me.lbl前年.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl前年.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl前年.ForeColor = System.Drawing.Color.Black
        Me.lbl前年.Location = New System.Drawing.Point(405, 14)
        Me.lbl前年.Name = "lbl前年"
        Me.lbl前年.Size = New System.Drawing.Size(240, 20)
        Me.lbl前年.TabIndex = 2
        Me.lbl前年.Tag = "1"
        Me.lbl前年.Text = "前年"
        Me.lbl前年.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl前年.Visible = False
        '
        'lbl本年来店数
        '
        Me.lbl本年来店数.BackColor = System.Drawing.Color.LightBlue
        Me.lbl本年来店数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl本年来店数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本年来店数.ForeColor = System.Drawing.Color.Black
        Me.lbl本年来店数.Location = New System.Drawing.Point(136, 34)
        Me.lbl本年来店数.Name = "lbl本年来店数"
        Me.lbl本年来店数.Size = New System.Drawing.Size(100, 20)
        Me.lbl本年来店数.TabIndex = 3
        Me.lbl本年来店数.Tag = "1"
        Me.lbl本年来店数.Text = "来店数"
        Me.lbl本年来店数.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl本年来店数.Visible = False
        '
        'lbl本年買上額
        '
        Me.lbl本年買上額.BackColor = System.Drawing.Color.LightBlue
        Me.lbl本年買上額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl本年買上額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本年買上額.ForeColor = System.Drawing.Color.Black
        Me.lbl本年買上額.Location = New System.Drawing.Point(237, 34)
        Me.lbl本年買上額.Name = "lbl本年買上額"
        Me.lbl本年買上額.Size = New System.Drawing.Size(139, 20)
        Me.lbl本年買上額.TabIndex = 4
        Me.lbl本年買上額.Tag = "1"
        Me.lbl本年買上額.Text = "買上金額"
        Me.lbl本年買上額.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl本年買上額.Visible = False
        '
        'lbl前年買上額
        '
        Me.lbl前年買上額.BackColor = System.Drawing.Color.LightBlue
        Me.lbl前年買上額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl前年買上額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl前年買上額.ForeColor = System.Drawing.Color.Black
        Me.lbl前年買上額.Location = New System.Drawing.Point(506, 34)
        Me.lbl前年買上額.Name = "lbl前年買上額"
        Me.lbl前年買上額.Size = New System.Drawing.Size(139, 20)
        Me.lbl前年買上額.TabIndex = 6
        Me.lbl前年買上額.Tag = "1"
        Me.lbl前年買上額.Text = "買上金額"
        Me.lbl前年買上額.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl前年買上額.Visible = False
        '
        'lbl前年来店数
        '
        Me.lbl前年来店数.BackColor = System.Drawing.Color.LightBlue
        Me.lbl前年来店数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl前年来店数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl前年来店数.ForeColor = System.Drawing.Color.Black
        Me.lbl前年来店数.Location = New System.Drawing.Point(405, 34)
        Me.lbl前年来店数.Name = "lbl前年来店数"
        Me.lbl前年来店数.Size = New System.Drawing.Size(100, 20)
        Me.lbl前年来店数.TabIndex = 5
        Me.lbl前年来店数.Tag = "1"
        Me.lbl前年来店数.Text = "来店数"
        Me.lbl前年来店数.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl前年来店数.Visible = False
        '
        'lbl本年月01来店数
        '
        Me.lbl本年月01来店数.BackColor = System.Drawing.Color.White
        Me.lbl本年月01来店数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl本年月01来店数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本年月01来店数.ForeColor = System.Drawing.Color.Black
        Me.lbl本年月01来店数.Location = New System.Drawing.Point(136, 54)
        Me.lbl本年月01来店数.Name = "lbl本年月01来店数"
        Me.lbl本年月01来店数.Size = New System.Drawing.Size(100, 20)
        Me.lbl本年月01来店数.TabIndex = 8
        Me.lbl本年月01来店数.Tag = "1"
        Me.lbl本年月01来店数.Text = "999,999,999"
        Me.lbl本年月01来店数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl本年月01来店数.Visible = False
        '
        'lbl月01
        '
        Me.lbl月01.BackColor = System.Drawing.Color.LightBlue
        Me.lbl月01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl月01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl月01.ForeColor = System.Drawing.Color.Black
        Me.lbl月01.Location = New System.Drawing.Point(36, 54)
        Me.lbl月01.Name = "lbl月01"
        Me.lbl月01.Size = New System.Drawing.Size(100, 20)
        Me.lbl月01.TabIndex = 7
        Me.lbl月01.Tag = "1"
        Me.lbl月01.Text = " 1 月"
        Me.lbl月01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl月01.Visible = False
        '
        'lbl月02
        '
        Me.lbl月02.BackColor = System.Drawing.Color.LightBlue
        Me.lbl月02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl月02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl月02.ForeColor = System.Drawing.Color.Black
        Me.lbl月02.Location = New System.Drawing.Point(36, 74)
        Me.lbl月02.Name = "lbl月02"
        Me.lbl月02.Size = New System.Drawing.Size(100, 20)
        Me.lbl月02.TabIndex = 9
        Me.lbl月02.Tag = "1"
        Me.lbl月02.Text = " 2 月"
        Me.lbl月02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl月02.Visible = False
        '
        'lbl月03
        '
        Me.lbl月03.BackColor = System.Drawing.Color.LightBlue
        Me.lbl月03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl月03.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl月03.ForeColor = System.Drawing.Color.Black
        Me.lbl月03.Location = New System.Drawing.Point(36, 94)
        Me.lbl月03.Name = "lbl月03"
        Me.lbl月03.Size = New System.Drawing.Size(100, 20)
        Me.lbl月03.TabIndex = 10
        Me.lbl月03.Tag = "1"
        Me.lbl月03.Text = " 3 月"
        Me.lbl月03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl月03.Visible = False
        '
        'lbl月04
        '
        Me.lbl月04.BackColor = System.Drawing.Color.LightBlue
        Me.lbl月04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl月04.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl月04.ForeColor = System.Drawing.Color.Black
        Me.lbl月04.Location = New System.Drawing.Point(36, 114)
        Me.lbl月04.Name = "lbl月04"
        Me.lbl月04.Size = New System.Drawing.Size(100, 20)
        Me.lbl月04.TabIndex = 11
        Me.lbl月04.Tag = "1"
        Me.lbl月04.Text = " 4 月"
        Me.lbl月04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl月04.Visible = False
        '
        'lbl月05
        '
        Me.lbl月05.BackColor = System.Drawing.Color.LightBlue
        Me.lbl月05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl月05.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl月05.ForeColor = System.Drawing.Color.Black
        Me.lbl月05.Location = New System.Drawing.Point(36, 134)
        Me.lbl月05.Name = "lbl月05"
        Me.lbl月05.Size = New System.Drawing.Size(100, 20)
        Me.lbl月05.TabIndex = 12
        Me.lbl月05.Tag = "1"
        Me.lbl月05.Text = " 5 月"
        Me.lbl月05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl月05.Visible = False
        '
        'lbl月06
        '
        Me.lbl月06.BackColor = System.Drawing.Color.LightBlue
        Me.lbl月06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl月06.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl月06.ForeColor = System.Drawing.Color.Black
        Me.lbl月06.Location = New System.Drawing.Point(36, 154)
        Me.lbl月06.Name = "lbl月06"
        Me.lbl月06.Size = New System.Drawing.Size(100, 20)
        Me.lbl月06.TabIndex = 13
        Me.lbl月06.Tag = "1"
        Me.lbl月06.Text = " 6 月"
        Me.lbl月06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl月06.Visible = False
        '
        'lbl月07
        '
        Me.lbl月07.BackColor = System.Drawing.Color.LightBlue
        Me.lbl月07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl月07.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl月07.ForeColor = System.Drawing.Color.Black
        Me.lbl月07.Location = New System.Drawing.Point(36, 174)
        Me.lbl月07.Name = "lbl月07"
        Me.lbl月07.Size = New System.Drawing.Size(100, 20)
        Me.lbl月07.TabIndex = 14
        Me.lbl月07.Tag = "1"
        Me.lbl月07.Text = " 7 月"
        Me.lbl月07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl月07.Visible = False
        '
        'lbl月08
        '
        Me.lbl月08.BackColor = System.Drawing.Color.LightBlue
        Me.lbl月08.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl月08.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl月08.ForeColor = System.Drawing.Color.Black
        Me.lbl月08.Location = New System.Drawing.Point(36, 194)
        Me.lbl月08.Name = "lbl月08"
        Me.lbl月08.Size = New System.Drawing.Size(100, 20)
        Me.lbl月08.TabIndex = 15
        Me.lbl月08.Tag = "1"
        Me.lbl月08.Text = " 8 月"
        Me.lbl月08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl月08.Visible = False
        '
        'lbl月09
        '
        Me.lbl月09.BackColor = System.Drawing.Color.LightBlue
        Me.lbl月09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl月09.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl月09.ForeColor = System.Drawing.Color.Black
        Me.lbl月09.Location = New System.Drawing.Point(36, 214)
        Me.lbl月09.Name = "lbl月09"
        Me.lbl月09.Size = New System.Drawing.Size(100, 20)
        Me.lbl月09.TabIndex = 16
        Me.lbl月09.Tag = "1"
        Me.lbl月09.Text = " 9 月"
        Me.lbl月09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl月09.Visible = False
        '
        'lbl月10
        '
        Me.lbl月10.BackColor = System.Drawing.Color.LightBlue
        Me.lbl月10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl月10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl月10.ForeColor = System.Drawing.Color.Black
        Me.lbl月10.Location = New System.Drawing.Point(36, 234)
        Me.lbl月10.Name = "lbl月10"
        Me.lbl月10.Size = New System.Drawing.Size(100, 20)
        Me.lbl月10.TabIndex = 17
        Me.lbl月10.Tag = "1"
        Me.lbl月10.Text = "10 月"
        Me.lbl月10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl月10.Visible = False
        '
        'lbl月11
        '
        Me.lbl月11.BackColor = System.Drawing.Color.LightBlue
        Me.lbl月11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl月11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl月11.ForeColor = System.Drawing.Color.Black
        Me.lbl月11.Location = New System.Drawing.Point(36, 254)
        Me.lbl月11.Name = "lbl月11"
        Me.lbl月11.Size = New System.Drawing.Size(100, 20)
        Me.lbl月11.TabIndex = 18
        Me.lbl月11.Tag = "1"
        Me.lbl月11.Text = "11 月"
        Me.lbl月11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl月11.Visible = False
        '
        'lbl月12
        '
        Me.lbl月12.BackColor = System.Drawing.Color.LightBlue
        Me.lbl月12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl月12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl月12.ForeColor = System.Drawing.Color.Black
        Me.lbl月12.Location = New System.Drawing.Point(36, 274)
        Me.lbl月12.Name = "lbl月12"
        Me.lbl月12.Size = New System.Drawing.Size(100, 20)
        Me.lbl月12.TabIndex = 19
        Me.lbl月12.Tag = "1"
        Me.lbl月12.Text = "12 月"
        Me.lbl月12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl月12.Visible = False
        '
        'lbl本年月02来店数
        '
        Me.lbl本年月02来店数.BackColor = System.Drawing.Color.LightGreen
        Me.lbl本年月02来店数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl本年月02来店数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本年月02来店数.ForeColor = System.Drawing.Color.Black
        Me.lbl本年月02来店数.Location = New System.Drawing.Point(136, 74)
        Me.lbl本年月02来店数.Name = "lbl本年月02来店数"
        Me.lbl本年月02来店数.Size = New System.Drawing.Size(100, 20)
        Me.lbl本年月02来店数.TabIndex = 20
        Me.lbl本年月02来店数.Tag = "1"
        Me.lbl本年月02来店数.Text = "999,999,999"
        Me.lbl本年月02来店数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl本年月02来店数.Visible = False
        '
        'lbl本年月03来店数
        '
        Me.lbl本年月03来店数.BackColor = System.Drawing.Color.White
        Me.lbl本年月03来店数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl本年月03来店数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本年月03来店数.ForeColor = System.Drawing.Color.Black
        Me.lbl本年月03来店数.Location = New System.Drawing.Point(136, 94)
        Me.lbl本年月03来店数.Name = "lbl本年月03来店数"
        Me.lbl本年月03来店数.Size = New System.Drawing.Size(100, 20)
        Me.lbl本年月03来店数.TabIndex = 21
        Me.lbl本年月03来店数.Tag = "1"
        Me.lbl本年月03来店数.Text = "999,999,999"
        Me.lbl本年月03来店数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl本年月03来店数.Visible = False
        '
        'lbl本年月04来店数
        '
        Me.lbl本年月04来店数.BackColor = System.Drawing.Color.LightGreen
        Me.lbl本年月04来店数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl本年月04来店数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本年月04来店数.ForeColor = System.Drawing.Color.Black
        Me.lbl本年月04来店数.Location = New System.Drawing.Point(136, 114)
        Me.lbl本年月04来店数.Name = "lbl本年月04来店数"
        Me.lbl本年月04来店数.Size = New System.Drawing.Size(100, 20)
        Me.lbl本年月04来店数.TabIndex = 22
        Me.lbl本年月04来店数.Tag = "1"
        Me.lbl本年月04来店数.Text = "999,999,999"
        Me.lbl本年月04来店数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl本年月04来店数.Visible = False
        '
        'lbl本年月05来店数
        '
        Me.lbl本年月05来店数.BackColor = System.Drawing.Color.White
        Me.lbl本年月05来店数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl本年月05来店数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本年月05来店数.ForeColor = System.Drawing.Color.Black
        Me.lbl本年月05来店数.Location = New System.Drawing.Point(136, 134)
        Me.lbl本年月05来店数.Name = "lbl本年月05来店数"
        Me.lbl本年月05来店数.Size = New System.Drawing.Size(100, 20)
        Me.lbl本年月05来店数.TabIndex = 23
        Me.lbl本年月05来店数.Tag = "1"
        Me.lbl本年月05来店数.Text = "999,999,999"
        Me.lbl本年月05来店数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl本年月05来店数.Visible = False
        '
        'lbl本年月06来店数
        '
        Me.lbl本年月06来店数.BackColor = System.Drawing.Color.LightGreen
        Me.lbl本年月06来店数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl本年月06来店数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本年月06来店数.ForeColor = System.Drawing.Color.Black
        Me.lbl本年月06来店数.Location = New System.Drawing.Point(136, 154)
        Me.lbl本年月06来店数.Name = "lbl本年月06来店数"
        Me.lbl本年月06来店数.Size = New System.Drawing.Size(100, 20)
        Me.lbl本年月06来店数.TabIndex = 24
        Me.lbl本年月06来店数.Tag = "1"
        Me.lbl本年月06来店数.Text = "999,999,999"
        Me.lbl本年月06来店数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl本年月06来店数.Visible = False
        '
        'lbl本年月07来店数
        '
        Me.lbl本年月07来店数.BackColor = System.Drawing.Color.White
        Me.lbl本年月07来店数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl本年月07来店数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本年月07来店数.ForeColor = System.Drawing.Color.Black
        Me.lbl本年月07来店数.Location = New System.Drawing.Point(136, 174)
        Me.lbl本年月07来店数.Name = "lbl本年月07来店数"
        Me.lbl本年月07来店数.Size = New System.Drawing.Size(100, 20)
        Me.lbl本年月07来店数.TabIndex = 25
        Me.lbl本年月07来店数.Tag = "1"
        Me.lbl本年月07来店数.Text = "999,999,999"
        Me.lbl本年月07来店数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl本年月07来店数.Visible = False
        '
        'lbl本年月08来店数
        '
        Me.lbl本年月08来店数.BackColor = System.Drawing.Color.LightGreen
        Me.lbl本年月08来店数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl本年月08来店数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本年月08来店数.ForeColor = System.Drawing.Color.Black
        Me.lbl本年月08来店数.Location = New System.Drawing.Point(136, 194)
        Me.lbl本年月08来店数.Name = "lbl本年月08来店数"
        Me.lbl本年月08来店数.Size = New System.Drawing.Size(100, 20)
        Me.lbl本年月08来店数.TabIndex = 26
        Me.lbl本年月08来店数.Tag = "1"
        Me.lbl本年月08来店数.Text = "999,999,999"
        Me.lbl本年月08来店数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl本年月08来店数.Visible = False
        '
        'lbl本年月09来店数
        '
        Me.lbl本年月09来店数.BackColor = System.Drawing.Color.White
        Me.lbl本年月09来店数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl本年月09来店数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本年月09来店数.ForeColor = System.Drawing.Color.Black
        Me.lbl本年月09来店数.Location = New System.Drawing.Point(136, 214)
        Me.lbl本年月09来店数.Name = "lbl本年月09来店数"
        Me.lbl本年月09来店数.Size = New System.Drawing.Size(100, 20)
        Me.lbl本年月09来店数.TabIndex = 27
        Me.lbl本年月09来店数.Tag = "1"
        Me.lbl本年月09来店数.Text = "999,999,999"
        Me.lbl本年月09来店数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl本年月09来店数.Visible = False
        '
        'lbl本年月10来店数
        '
        Me.lbl本年月10来店数.BackColor = System.Drawing.Color.LightGreen
        Me.lbl本年月10来店数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl本年月10来店数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本年月10来店数.ForeColor = System.Drawing.Color.Black
        Me.lbl本年月10来店数.Location = New System.Drawing.Point(136, 234)
        Me.lbl本年月10来店数.Name = "lbl本年月10来店数"
        Me.lbl本年月10来店数.Size = New System.Drawing.Size(100, 20)
        Me.lbl本年月10来店数.TabIndex = 28
        Me.lbl本年月10来店数.Tag = "1"
        Me.lbl本年月10来店数.Text = "999,999,999"
        Me.lbl本年月10来店数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl本年月10来店数.Visible = False
        '
        'lbl本年月11来店数
        '
        Me.lbl本年月11来店数.BackColor = System.Drawing.Color.White
        Me.lbl本年月11来店数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl本年月11来店数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本年月11来店数.ForeColor = System.Drawing.Color.Black
        Me.lbl本年月11来店数.Location = New System.Drawing.Point(136, 254)
        Me.lbl本年月11来店数.Name = "lbl本年月11来店数"
        Me.lbl本年月11来店数.Size = New System.Drawing.Size(100, 20)
        Me.lbl本年月11来店数.TabIndex = 29
        Me.lbl本年月11来店数.Tag = "1"
        Me.lbl本年月11来店数.Text = "999,999,999"
        Me.lbl本年月11来店数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl本年月11来店数.Visible = False
        '
        'lbl本年月12来店数
        '
        Me.lbl本年月12来店数.BackColor = System.Drawing.Color.LightGreen
        Me.lbl本年月12来店数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl本年月12来店数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本年月12来店数.ForeColor = System.Drawing.Color.Black
        Me.lbl本年月12来店数.Location = New System.Drawing.Point(136, 274)
        Me.lbl本年月12来店数.Name = "lbl本年月12来店数"
        Me.lbl本年月12来店数.Size = New System.Drawing.Size(100, 20)
        Me.lbl本年月12来店数.TabIndex = 30
        Me.lbl本年月12来店数.Tag = "1"
        Me.lbl本年月12来店数.Text = "999,999,999"
        Me.lbl本年月12来店数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl本年月12来店数.Visible = False
        '
        'lbl本年月01買上額
        '
        Me.lbl本年月01買上額.BackColor = System.Drawing.Color.White
        Me.lbl本年月01買上額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl本年月01買上額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本年月01買上額.ForeColor = System.Drawing.Color.Black
        Me.lbl本年月01買上額.Location = New System.Drawing.Point(237, 54)
        Me.lbl本年月01買上額.Name = "lbl本年月01買上額"
        Me.lbl本年月01買上額.Size = New System.Drawing.Size(139, 20)
        Me.lbl本年月01買上額.TabIndex = 31
        Me.lbl本年月01買上額.Tag = "1"
        Me.lbl本年月01買上額.Text = "999,999,999,999"
        Me.lbl本年月01買上額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl本年月01買上額.Visible = False
        '
        'lbl本年月02買上額
        '
        Me.lbl本年月02買上額.BackColor = System.Drawing.Color.LightGreen
        Me.lbl本年月02買上額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl本年月02買上額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本年月02買上額.ForeColor = System.Drawing.Color.Black
        Me.lbl本年月02買上額.Location = New System.Drawing.Point(237, 74)
        Me.lbl本年月02買上額.Name = "lbl本年月02買上額"
        Me.lbl本年月02買上額.Size = New System.Drawing.Size(139, 20)
        Me.lbl本年月02買上額.TabIndex = 32
        Me.lbl本年月02買上額.Tag = "1"
        Me.lbl本年月02買上額.Text = "999,999,999,999"
        Me.lbl本年月02買上額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl本年月02買上額.Visible = False
        '
        'lbl本年月03買上額
        '
        Me.lbl本年月03買上額.BackColor = System.Drawing.Color.White
        Me.lbl本年月03買上額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl本年月03買上額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本年月03買上額.ForeColor = System.Drawing.Color.Black
        Me.lbl本年月03買上額.Location = New System.Drawing.Point(237, 94)
        Me.lbl本年月03買上額.Name = "lbl本年月03買上額"
        Me.lbl本年月03買上額.Size = New System.Drawing.Size(139, 20)
        Me.lbl本年月03買上額.TabIndex = 33
        Me.lbl本年月03買上額.Tag = "1"
        Me.lbl本年月03買上額.Text = "999,999,999,999"
        Me.lbl本年月03買上額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl本年月03買上額.Visible = False
        '
        'lbl本年月04買上額
        '
        Me.lbl本年月04買上額.BackColor = System.Drawing.Color.LightGreen
        Me.lbl本年月04買上額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl本年月04買上額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本年月04買上額.ForeColor = System.Drawing.Color.Black
        Me.lbl本年月04買上額.Location = New System.Drawing.Point(237, 114)
        Me.lbl本年月04買上額.Name = "lbl本年月04買上額"
        Me.lbl本年月04買上額.Size = New System.Drawing.Size(139, 20)
        Me.lbl本年月04買上額.TabIndex = 34
        Me.lbl本年月04買上額.Tag = "1"
        Me.lbl本年月04買上額.Text = "999,999,999,999"
        Me.lbl本年月04買上額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl本年月04買上額.Visible = False
        '
        'lbl本年月05買上額
        '
        Me.lbl本年月05買上額.BackColor = System.Drawing.Color.White
        Me.lbl本年月05買上額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl本年月05買上額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本年月05買上額.ForeColor = System.Drawing.Color.Black
        Me.lbl本年月05買上額.Location = New System.Drawing.Point(237, 134)
        Me.lbl本年月05買上額.Name = "lbl本年月05買上額"
        Me.lbl本年月05買上額.Size = New System.Drawing.Size(139, 20)
        Me.lbl本年月05買上額.TabIndex = 35
        Me.lbl本年月05買上額.Tag = "1"
        Me.lbl本年月05買上額.Text = "999,999,999,999"
        Me.lbl本年月05買上額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl本年月05買上額.Visible = False
        '
        'lbl本年月06買上額
        '
        Me.lbl本年月06買上額.BackColor = System.Drawing.Color.LightGreen
        Me.lbl本年月06買上額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl本年月06買上額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本年月06買上額.ForeColor = System.Drawing.Color.Black
        Me.lbl本年月06買上額.Location = New System.Drawing.Point(237, 154)
        Me.lbl本年月06買上額.Name = "lbl本年月06買上額"
        Me.lbl本年月06買上額.Size = New System.Drawing.Size(139, 20)
        Me.lbl本年月06買上額.TabIndex = 36
        Me.lbl本年月06買上額.Tag = "1"
        Me.lbl本年月06買上額.Text = "999,999,999,999"
        Me.lbl本年月06買上額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl本年月06買上額.Visible = False
        '
        'lbl本年月07買上額
        '
        Me.lbl本年月07買上額.BackColor = System.Drawing.Color.White
        Me.lbl本年月07買上額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl本年月07買上額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本年月07買上額.ForeColor = System.Drawing.Color.Black
        Me.lbl本年月07買上額.Location = New System.Drawing.Point(237, 174)
        Me.lbl本年月07買上額.Name = "lbl本年月07買上額"
        Me.lbl本年月07買上額.Size = New System.Drawing.Size(139, 20)
        Me.lbl本年月07買上額.TabIndex = 37
        Me.lbl本年月07買上額.Tag = "1"
        Me.lbl本年月07買上額.Text = "999,999,999,999"
        Me.lbl本年月07買上額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl本年月07買上額.Visible = False
        '
        'lbl本年月08買上額
        '
        Me.lbl本年月08買上額.BackColor = System.Drawing.Color.LightGreen
        Me.lbl本年月08買上額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl本年月08買上額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本年月08買上額.ForeColor = System.Drawing.Color.Black
        Me.lbl本年月08買上額.Location = New System.Drawing.Point(237, 194)
        Me.lbl本年月08買上額.Name = "lbl本年月08買上額"
        Me.lbl本年月08買上額.Size = New System.Drawing.Size(139, 20)
        Me.lbl本年月08買上額.TabIndex = 38
        Me.lbl本年月08買上額.Tag = "1"
        Me.lbl本年月08買上額.Text = "999,999,999,999"
        Me.lbl本年月08買上額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl本年月08買上額.Visible = False
        '
        'lbl本年月09買上額
        '
        Me.lbl本年月09買上額.BackColor = System.Drawing.Color.White
        Me.lbl本年月09買上額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl本年月09買上額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本年月09買上額.ForeColor = System.Drawing.Color.Black
        Me.lbl本年月09買上額.Location = New System.Drawing.Point(237, 214)
        Me.lbl本年月09買上額.Name = "lbl本年月09買上額"
        Me.lbl本年月09買上額.Size = New System.Drawing.Size(139, 20)
        Me.lbl本年月09買上額.TabIndex = 39
        Me.lbl本年月09買上額.Tag = "1"
        Me.lbl本年月09買上額.Text = "999,999,999,999"
        Me.lbl本年月09買上額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl本年月09買上額.Visible = False
        '
        'lbl本年月10買上額
        '
        Me.lbl本年月10買上額.BackColor = System.Drawing.Color.LightGreen
        Me.lbl本年月10買上額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl本年月10買上額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本年月10買上額.ForeColor = System.Drawing.Color.Black
        Me.lbl本年月10買上額.Location = New System.Drawing.Point(237, 234)
        Me.lbl本年月10買上額.Name = "lbl本年月10買上額"
        Me.lbl本年月10買上額.Size = New System.Drawing.Size(139, 20)
        Me.lbl本年月10買上額.TabIndex = 40
        Me.lbl本年月10買上額.Tag = "1"
        Me.lbl本年月10買上額.Text = "999,999,999,999"
        Me.lbl本年月10買上額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl本年月10買上額.Visible = False
        '
        'lbl本年月11買上額
        '
        Me.lbl本年月11買上額.BackColor = System.Drawing.Color.White
        Me.lbl本年月11買上額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl本年月11買上額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本年月11買上額.ForeColor = System.Drawing.Color.Black
        Me.lbl本年月11買上額.Location = New System.Drawing.Point(237, 254)
        Me.lbl本年月11買上額.Name = "lbl本年月11買上額"
        Me.lbl本年月11買上額.Size = New System.Drawing.Size(139, 20)
        Me.lbl本年月11買上額.TabIndex = 41
        Me.lbl本年月11買上額.Tag = "1"
        Me.lbl本年月11買上額.Text = "999,999,999,999"
        Me.lbl本年月11買上額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl本年月11買上額.Visible = False
        '
        'lbl本年月12買上額
        '
        Me.lbl本年月12買上額.BackColor = System.Drawing.Color.LightGreen
        Me.lbl本年月12買上額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl本年月12買上額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本年月12買上額.ForeColor = System.Drawing.Color.Black
        Me.lbl本年月12買上額.Location = New System.Drawing.Point(237, 274)
        Me.lbl本年月12買上額.Name = "lbl本年月12買上額"
        Me.lbl本年月12買上額.Size = New System.Drawing.Size(139, 20)
        Me.lbl本年月12買上額.TabIndex = 42
        Me.lbl本年月12買上額.Tag = "1"
        Me.lbl本年月12買上額.Text = "999,999,999,999"
        Me.lbl本年月12買上額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl本年月12買上額.Visible = False
        '
        'lbl前年月12買上額
        '
        Me.lbl前年月12買上額.BackColor = System.Drawing.Color.LightGreen
        Me.lbl前年月12買上額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl前年月12買上額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl前年月12買上額.ForeColor = System.Drawing.Color.Black
        Me.lbl前年月12買上額.Location = New System.Drawing.Point(506, 274)
        Me.lbl前年月12買上額.Name = "lbl前年月12買上額"
        Me.lbl前年月12買上額.Size = New System.Drawing.Size(139, 20)
        Me.lbl前年月12買上額.TabIndex = 66
        Me.lbl前年月12買上額.Tag = "1"
        Me.lbl前年月12買上額.Text = "999,999,999,999"
        Me.lbl前年月12買上額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl前年月12買上額.Visible = False
        '
        'lbl前年月11買上額
        '
        Me.lbl前年月11買上額.BackColor = System.Drawing.Color.White
        Me.lbl前年月11買上額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl前年月11買上額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl前年月11買上額.ForeColor = System.Drawing.Color.Black
        Me.lbl前年月11買上額.Location = New System.Drawing.Point(506, 254)
        Me.lbl前年月11買上額.Name = "lbl前年月11買上額"
        Me.lbl前年月11買上額.Size = New System.Drawing.Size(139, 20)
        Me.lbl前年月11買上額.TabIndex = 65
        Me.lbl前年月11買上額.Tag = "1"
        Me.lbl前年月11買上額.Text = "999,999,999,999"
        Me.lbl前年月11買上額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl前年月11買上額.Visible = False
        '
        'lbl前年月10買上額
        '
        Me.lbl前年月10買上額.BackColor = System.Drawing.Color.LightGreen
        Me.lbl前年月10買上額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl前年月10買上額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl前年月10買上額.ForeColor = System.Drawing.Color.Black
        Me.lbl前年月10買上額.Location = New System.Drawing.Point(506, 234)
        Me.lbl前年月10買上額.Name = "lbl前年月10買上額"
        Me.lbl前年月10買上額.Size = New System.Drawing.Size(139, 20)
        Me.lbl前年月10買上額.TabIndex = 64
        Me.lbl前年月10買上額.Tag = "1"
        Me.lbl前年月10買上額.Text = "999,999,999,999"
        Me.lbl前年月10買上額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl前年月10買上額.Visible = False
        '
        'lbl前年月09買上額
        '
        Me.lbl前年月09買上額.BackColor = System.Drawing.Color.White
        Me.lbl前年月09買上額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl前年月09買上額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl前年月09買上額.ForeColor = System.Drawing.Color.Black
        Me.lbl前年月09買上額.Location = New System.Drawing.Point(506, 214)
        Me.lbl前年月09買上額.Name = "lbl前年月09買上額"
        Me.lbl前年月09買上額.Size = New System.Drawing.Size(139, 20)
        Me.lbl前年月09買上額.TabIndex = 63
        Me.lbl前年月09買上額.Tag = "1"
        Me.lbl前年月09買上額.Text = "999,999,999,999"
        Me.lbl前年月09買上額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl前年月09買上額.Visible = False
        '
        'lbl前年月08買上額
        '
        Me.lbl前年月08買上額.BackColor = System.Drawing.Color.LightGreen
        Me.lbl前年月08買上額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl前年月08買上額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl前年月08買上額.ForeColor = System.Drawing.Color.Black
        Me.lbl前年月08買上額.Location = New System.Drawing.Point(506, 194)
        Me.lbl前年月08買上額.Name = "lbl前年月08買上額"
        Me.lbl前年月08買上額.Size = New System.Drawing.Size(139, 20)
        Me.lbl前年月08買上額.TabIndex = 62
        Me.lbl前年月08買上額.Tag = "1"
        Me.lbl前年月08買上額.Text = "999,999,999,999"
        Me.lbl前年月08買上額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl前年月08買上額.Visible = False
        '
        'lbl前年月07買上額
        '
        Me.lbl前年月07買上額.BackColor = System.Drawing.Color.White
        Me.lbl前年月07買上額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl前年月07買上額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl前年月07買上額.ForeColor = System.Drawing.Color.Black
        Me.lbl前年月07買上額.Location = New System.Drawing.Point(506, 174)
        Me.lbl前年月07買上額.Name = "lbl前年月07買上額"
        Me.lbl前年月07買上額.Size = New System.Drawing.Size(139, 20)
        Me.lbl前年月07買上額.TabIndex = 61
        Me.lbl前年月07買上額.Tag = "1"
        Me.lbl前年月07買上額.Text = "999,999,999,999"
        Me.lbl前年月07買上額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl前年月07買上額.Visible = False
        '
        'lbl前年月06買上額
        '
        Me.lbl前年月06買上額.BackColor = System.Drawing.Color.LightGreen
        Me.lbl前年月06買上額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl前年月06買上額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl前年月06買上額.ForeColor = System.Drawing.Color.Black
        Me.lbl前年月06買上額.Location = New System.Drawing.Point(506, 154)
        Me.lbl前年月06買上額.Name = "lbl前年月06買上額"
        Me.lbl前年月06買上額.Size = New System.Drawing.Size(139, 20)
        Me.lbl前年月06買上額.TabIndex = 60
        Me.lbl前年月06買上額.Tag = "1"
        Me.lbl前年月06買上額.Text = "999,999,999,999"
        Me.lbl前年月06買上額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl前年月06買上額.Visible = False
        '
        'lbl前年月05買上額
        '
        Me.lbl前年月05買上額.BackColor = System.Drawing.Color.White
        Me.lbl前年月05買上額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl前年月05買上額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl前年月05買上額.ForeColor = System.Drawing.Color.Black
        Me.lbl前年月05買上額.Location = New System.Drawing.Point(506, 134)
        Me.lbl前年月05買上額.Name = "lbl前年月05買上額"
        Me.lbl前年月05買上額.Size = New System.Drawing.Size(139, 20)
        Me.lbl前年月05買上額.TabIndex = 59
        Me.lbl前年月05買上額.Tag = "1"
        Me.lbl前年月05買上額.Text = "999,999,999,999"
        Me.lbl前年月05買上額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl前年月05買上額.Visible = False
        '
        'lbl前年月04買上額
        '
        Me.lbl前年月04買上額.BackColor = System.Drawing.Color.LightGreen
        Me.lbl前年月04買上額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl前年月04買上額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl前年月04買上額.ForeColor = System.Drawing.Color.Black
        Me.lbl前年月04買上額.Location = New System.Drawing.Point(506, 114)
        Me.lbl前年月04買上額.Name = "lbl前年月04買上額"
        Me.lbl前年月04買上額.Size = New System.Drawing.Size(139, 20)
        Me.lbl前年月04買上額.TabIndex = 58
        Me.lbl前年月04買上額.Tag = "1"
        Me.lbl前年月04買上額.Text = "999,999,999,999"
        Me.lbl前年月04買上額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl前年月04買上額.Visible = False
        '
        'lbl前年月03買上額
        '
        Me.lbl前年月03買上額.BackColor = System.Drawing.Color.White
        Me.lbl前年月03買上額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl前年月03買上額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl前年月03買上額.ForeColor = System.Drawing.Color.Black
        Me.lbl前年月03買上額.Location = New System.Drawing.Point(506, 94)
        Me.lbl前年月03買上額.Name = "lbl前年月03買上額"
        Me.lbl前年月03買上額.Size = New System.Drawing.Size(139, 20)
        Me.lbl前年月03買上額.TabIndex = 57
        Me.lbl前年月03買上額.Tag = "1"
        Me.lbl前年月03買上額.Text = "999,999,999,999"
        Me.lbl前年月03買上額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl前年月03買上額.Visible = False
        '
        'lbl前年月02買上額
        '
        Me.lbl前年月02買上額.BackColor = System.Drawing.Color.LightGreen
        Me.lbl前年月02買上額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl前年月02買上額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl前年月02買上額.ForeColor = System.Drawing.Color.Black
        Me.lbl前年月02買上額.Location = New System.Drawing.Point(506, 74)
        Me.lbl前年月02買上額.Name = "lbl前年月02買上額"
        Me.lbl前年月02買上額.Size = New System.Drawing.Size(139, 20)
        Me.lbl前年月02買上額.TabIndex = 56
        Me.lbl前年月02買上額.Tag = "1"
        Me.lbl前年月02買上額.Text = "999,999,999,999"
        Me.lbl前年月02買上額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl前年月02買上額.Visible = False
        '
        'lbl前年月01買上額
        '
        Me.lbl前年月01買上額.BackColor = System.Drawing.Color.White
        Me.lbl前年月01買上額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl前年月01買上額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl前年月01買上額.ForeColor = System.Drawing.Color.Black
        Me.lbl前年月01買上額.Location = New System.Drawing.Point(506, 54)
        Me.lbl前年月01買上額.Name = "lbl前年月01買上額"
        Me.lbl前年月01買上額.Size = New System.Drawing.Size(139, 20)
        Me.lbl前年月01買上額.TabIndex = 55
        Me.lbl前年月01買上額.Tag = "1"
        Me.lbl前年月01買上額.Text = "999,999,999,999"
        Me.lbl前年月01買上額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl前年月01買上額.Visible = False
        '
        'lbl前年月12来店数
        '
        Me.lbl前年月12来店数.BackColor = System.Drawing.Color.LightGreen
        Me.lbl前年月12来店数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl前年月12来店数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl前年月12来店数.ForeColor = System.Drawing.Color.Black
        Me.lbl前年月12来店数.Location = New System.Drawing.Point(405, 274)
        Me.lbl前年月12来店数.Name = "lbl前年月12来店数"
        Me.lbl前年月12来店数.Size = New System.Drawing.Size(100, 20)
        Me.lbl前年月12来店数.TabIndex = 54
        Me.lbl前年月12来店数.Tag = "1"
        Me.lbl前年月12来店数.Text = "999,999,999"
        Me.lbl前年月12来店数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl前年月12来店数.Visible = False
        '
        'lbl前年月11来店数
        '
        Me.lbl前年月11来店数.BackColor = System.Drawing.Color.White
        Me.lbl前年月11来店数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl前年月11来店数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl前年月11来店数.ForeColor = System.Drawing.Color.Black
        Me.lbl前年月11来店数.Location = New System.Drawing.Point(405, 254)
        Me.lbl前年月11来店数.Name = "lbl前年月11来店数"
        Me.lbl前年月11来店数.Size = New System.Drawing.Size(100, 20)
        Me.lbl前年月11来店数.TabIndex = 53
        Me.lbl前年月11来店数.Tag = "1"
        Me.lbl前年月11来店数.Text = "999,999,999"
        Me.lbl前年月11来店数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl前年月11来店数.Visible = False
        '
        'lbl前年月10来店数
        '
        Me.lbl前年月10来店数.BackColor = System.Drawing.Color.LightGreen
        Me.lbl前年月10来店数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl前年月10来店数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl前年月10来店数.ForeColor = System.Drawing.Color.Black
        Me.lbl前年月10来店数.Location = New System.Drawing.Point(405, 234)
        Me.lbl前年月10来店数.Name = "lbl前年月10来店数"
        Me.lbl前年月10来店数.Size = New System.Drawing.Size(100, 20)
        Me.lbl前年月10来店数.TabIndex = 52
        Me.lbl前年月10来店数.Tag = "1"
        Me.lbl前年月10来店数.Text = "999,999,999"
        Me.lbl前年月10来店数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl前年月10来店数.Visible = False
        '
        'lbl前年月09来店数
        '
        Me.lbl前年月09来店数.BackColor = System.Drawing.Color.White
        Me.lbl前年月09来店数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl前年月09来店数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl前年月09来店数.ForeColor = System.Drawing.Color.Black
        Me.lbl前年月09来店数.Location = New System.Drawing.Point(405, 214)
        Me.lbl前年月09来店数.Name = "lbl前年月09来店数"
        Me.lbl前年月09来店数.Size = New System.Drawing.Size(100, 20)
        Me.lbl前年月09来店数.TabIndex = 51
        Me.lbl前年月09来店数.Tag = "1"
        Me.lbl前年月09来店数.Text = "999,999,999"
        Me.lbl前年月09来店数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl前年月09来店数.Visible = False
        '
        'lbl前年月08来店数
        '
        Me.lbl前年月08来店数.BackColor = System.Drawing.Color.LightGreen
        Me.lbl前年月08来店数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl前年月08来店数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl前年月08来店数.ForeColor = System.Drawing.Color.Black
        Me.lbl前年月08来店数.Location = New System.Drawing.Point(405, 194)
        Me.lbl前年月08来店数.Name = "lbl前年月08来店数"
        Me.lbl前年月08来店数.Size = New System.Drawing.Size(100, 20)
        Me.lbl前年月08来店数.TabIndex = 50
        Me.lbl前年月08来店数.Tag = "1"
        Me.lbl前年月08来店数.Text = "999,999,999"
        Me.lbl前年月08来店数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl前年月08来店数.Visible = False
        '
        'lbl前年月07来店数
        '
        Me.lbl前年月07来店数.BackColor = System.Drawing.Color.White
        Me.lbl前年月07来店数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl前年月07来店数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl前年月07来店数.ForeColor = System.Drawing.Color.Black
        Me.lbl前年月07来店数.Location = New System.Drawing.Point(405, 174)
        Me.lbl前年月07来店数.Name = "lbl前年月07来店数"
        Me.lbl前年月07来店数.Size = New System.Drawing.Size(100, 20)
        Me.lbl前年月07来店数.TabIndex = 49
        Me.lbl前年月07来店数.Tag = "1"
        Me.lbl前年月07来店数.Text = "999,999,999"
        Me.lbl前年月07来店数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl前年月07来店数.Visible = False
        '
        'lbl前年月06来店数
        '
        Me.lbl前年月06来店数.BackColor = System.Drawing.Color.LightGreen
        Me.lbl前年月06来店数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl前年月06来店数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl前年月06来店数.ForeColor = System.Drawing.Color.Black
        Me.lbl前年月06来店数.Location = New System.Drawing.Point(405, 154)
        Me.lbl前年月06来店数.Name = "lbl前年月06来店数"
        Me.lbl前年月06来店数.Size = New System.Drawing.Size(100, 20)
        Me.lbl前年月06来店数.TabIndex = 48
        Me.lbl前年月06来店数.Tag = "1"
        Me.lbl前年月06来店数.Text = "999,999,999"
        Me.lbl前年月06来店数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl前年月06来店数.Visible = False
        '
        'lbl前年月05来店数
        '
        Me.lbl前年月05来店数.BackColor = System.Drawing.Color.White
        Me.lbl前年月05来店数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl前年月05来店数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl前年月05来店数.ForeColor = System.Drawing.Color.Black
        Me.lbl前年月05来店数.Location = New System.Drawing.Point(405, 134)
        Me.lbl前年月05来店数.Name = "lbl前年月05来店数"
        Me.lbl前年月05来店数.Size = New System.Drawing.Size(100, 20)
        Me.lbl前年月05来店数.TabIndex = 47
        Me.lbl前年月05来店数.Tag = "1"
        Me.lbl前年月05来店数.Text = "999,999,999"
        Me.lbl前年月05来店数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl前年月05来店数.Visible = False
        '
        'lbl前年月04来店数
        '
        Me.lbl前年月04来店数.BackColor = System.Drawing.Color.LightGreen
        Me.lbl前年月04来店数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl前年月04来店数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl前年月04来店数.ForeColor = System.Drawing.Color.Black
        Me.lbl前年月04来店数.Location = New System.Drawing.Point(405, 114)
        Me.lbl前年月04来店数.Name = "lbl前年月04来店数"
        Me.lbl前年月04来店数.Size = New System.Drawing.Size(100, 20)
        Me.lbl前年月04来店数.TabIndex = 46
        Me.lbl前年月04来店数.Tag = "1"
        Me.lbl前年月04来店数.Text = "999,999,999"
        Me.lbl前年月04来店数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl前年月04来店数.Visible = False
        '
        'lbl前年月03来店数
        '
        Me.lbl前年月03来店数.BackColor = System.Drawing.Color.White
        Me.lbl前年月03来店数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl前年月03来店数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl前年月03来店数.ForeColor = System.Drawing.Color.Black
        Me.lbl前年月03来店数.Location = New System.Drawing.Point(405, 94)
        Me.lbl前年月03来店数.Name = "lbl前年月03来店数"
        Me.lbl前年月03来店数.Size = New System.Drawing.Size(100, 20)
        Me.lbl前年月03来店数.TabIndex = 45
        Me.lbl前年月03来店数.Tag = "1"
        Me.lbl前年月03来店数.Text = "999,999,999"
        Me.lbl前年月03来店数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl前年月03来店数.Visible = False
        '
        'lbl前年月02来店数
        '
        Me.lbl前年月02来店数.BackColor = System.Drawing.Color.LightGreen
        Me.lbl前年月02来店数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl前年月02来店数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl前年月02来店数.ForeColor = System.Drawing.Color.Black
        Me.lbl前年月02来店数.Location = New System.Drawing.Point(405, 74)
        Me.lbl前年月02来店数.Name = "lbl前年月02来店数"
        Me.lbl前年月02来店数.Size = New System.Drawing.Size(100, 20)
        Me.lbl前年月02来店数.TabIndex = 44
        Me.lbl前年月02来店数.Tag = "1"
        Me.lbl前年月02来店数.Text = "999,999,999"
        Me.lbl前年月02来店数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl前年月02来店数.Visible = False
        '
        'lbl前年月01来店数
        '
        Me.lbl前年月01来店数.BackColor = System.Drawing.Color.White
        Me.lbl前年月01来店数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl前年月01来店数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl前年月01来店数.ForeColor = System.Drawing.Color.Black
        Me.lbl前年月01来店数.Location = New System.Drawing.Point(405, 54)
        Me.lbl前年月01来店数.Name = "lbl前年月01来店数"
        Me.lbl前年月01来店数.Size = New System.Drawing.Size(100, 20)
        Me.lbl前年月01来店数.TabIndex = 43
        Me.lbl前年月01来店数.Tag = "1"
        Me.lbl前年月01来店数.Text = "999,999,999"
        Me.lbl前年月01来店数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl前年月01来店数.Visible = False
        '
        'lbl当月買上額
        '
        Me.lbl当月買上額.BackColor = System.Drawing.Color.LightBlue
        Me.lbl当月買上額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl当月買上額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl当月買上額.ForeColor = System.Drawing.Color.Black
        Me.lbl当月買上額.Location = New System.Drawing.Point(36, 307)
        Me.lbl当月買上額.Name = "lbl当月買上額"
        Me.lbl当月買上額.Size = New System.Drawing.Size(100, 20)
        Me.lbl当月買上額.TabIndex = 67
        Me.lbl当月買上額.Tag = "1"
        Me.lbl当月買上額.Text = "当月買上額"
        Me.lbl当月買上額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl当月買上額.Visible = False
        '
        'lbl当月買上額Value
        '
        Me.lbl当月買上額Value.BackColor = System.Drawing.Color.White
        Me.lbl当月買上額Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl当月買上額Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl当月買上額Value.ForeColor = System.Drawing.Color.Black
        Me.lbl当月買上額Value.Location = New System.Drawing.Point(136, 307)
        Me.lbl当月買上額Value.Name = "lbl当月買上額Value"
        Me.lbl当月買上額Value.Size = New System.Drawing.Size(139, 20)
        Me.lbl当月買上額Value.TabIndex = 68
        Me.lbl当月買上額Value.Tag = "1"
        Me.lbl当月買上額Value.Text = "999,999,999,999"
        Me.lbl当月買上額Value.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl当月買上額Value.Visible = False
        '
        'lbl当月点数
        '
        Me.lbl当月点数.BackColor = System.Drawing.Color.LightBlue
        Me.lbl当月点数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl当月点数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl当月点数.ForeColor = System.Drawing.Color.Black
        Me.lbl当月点数.Location = New System.Drawing.Point(36, 327)
        Me.lbl当月点数.Name = "lbl当月点数"
        Me.lbl当月点数.Size = New System.Drawing.Size(100, 20)
        Me.lbl当月点数.TabIndex = 69
        Me.lbl当月点数.Tag = "1"
        Me.lbl当月点数.Text = "当月点数"
        Me.lbl当月点数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl当月点数.Visible = False
        '
        'lbl当期買上額
        '
        Me.lbl当期買上額.BackColor = System.Drawing.Color.LightBlue
        Me.lbl当期買上額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl当期買上額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl当期買上額.ForeColor = System.Drawing.Color.Black
        Me.lbl当期買上額.Location = New System.Drawing.Point(36, 362)
        Me.lbl当期買上額.Name = "lbl当期買上額"
        Me.lbl当期買上額.Size = New System.Drawing.Size(100, 20)
        Me.lbl当期買上額.TabIndex = 70
        Me.lbl当期買上額.Tag = "1"
        Me.lbl当期買上額.Text = "当期買上額"
        Me.lbl当期買上額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl当期買上額.Visible = False
        '
        'lbl当期点数
        '
        Me.lbl当期点数.BackColor = System.Drawing.Color.LightBlue
        Me.lbl当期点数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl当期点数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl当期点数.ForeColor = System.Drawing.Color.Black
        Me.lbl当期点数.Location = New System.Drawing.Point(36, 382)
        Me.lbl当期点数.Name = "lbl当期点数"
        Me.lbl当期点数.Size = New System.Drawing.Size(100, 20)
        Me.lbl当期点数.TabIndex = 71
        Me.lbl当期点数.Tag = "1"
        Me.lbl当期点数.Text = "当期点数"
        Me.lbl当期点数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl当期点数.Visible = False
        '
        'lbl当期買上額Value
        '
        Me.lbl当期買上額Value.BackColor = System.Drawing.Color.White
        Me.lbl当期買上額Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl当期買上額Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl当期買上額Value.ForeColor = System.Drawing.Color.Black
        Me.lbl当期買上額Value.Location = New System.Drawing.Point(137, 362)
        Me.lbl当期買上額Value.Name = "lbl当期買上額Value"
        Me.lbl当期買上額Value.Size = New System.Drawing.Size(139, 20)
        Me.lbl当期買上額Value.TabIndex = 72
        Me.lbl当期買上額Value.Tag = "1"
        Me.lbl当期買上額Value.Text = "999,999,999,999"
        Me.lbl当期買上額Value.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl当期買上額Value.Visible = False
        '
        'lbl当月点数Value
        '
        Me.lbl当月点数Value.BackColor = System.Drawing.Color.White
        Me.lbl当月点数Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl当月点数Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl当月点数Value.ForeColor = System.Drawing.Color.Black
        Me.lbl当月点数Value.Location = New System.Drawing.Point(136, 327)
        Me.lbl当月点数Value.Name = "lbl当月点数Value"
        Me.lbl当月点数Value.Size = New System.Drawing.Size(139, 20)
        Me.lbl当月点数Value.TabIndex = 73
        Me.lbl当月点数Value.Tag = "1"
        Me.lbl当月点数Value.Text = "999,999,999,999"
        Me.lbl当月点数Value.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl当月点数Value.Visible = False
        '
        'lbl当期点数Value
        '
        Me.lbl当期点数Value.BackColor = System.Drawing.Color.White
        Me.lbl当期点数Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl当期点数Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl当期点数Value.ForeColor = System.Drawing.Color.Black
        Me.lbl当期点数Value.Location = New System.Drawing.Point(137, 382)
        Me.lbl当期点数Value.Name = "lbl当期点数Value"
        Me.lbl当期点数Value.Size = New System.Drawing.Size(139, 20)
        Me.lbl当期点数Value.TabIndex = 74
        Me.lbl当期点数Value.Tag = "1"
        Me.lbl当期点数Value.Text = "999,999,999,999"
        Me.lbl当期点数Value.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl当期点数Value.Visible = False
        '
        'lbl累計点数Value
        '
        Me.lbl累計点数Value.BackColor = System.Drawing.Color.White
        Me.lbl累計点数Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl累計点数Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl累計点数Value.ForeColor = System.Drawing.Color.Black
        Me.lbl累計点数Value.Location = New System.Drawing.Point(137, 435)
        Me.lbl累計点数Value.Name = "lbl累計点数Value"
        Me.lbl累計点数Value.Size = New System.Drawing.Size(139, 20)
        Me.lbl累計点数Value.TabIndex = 78
        Me.lbl累計点数Value.Tag = "1"
        Me.lbl累計点数Value.Text = "999,999,999,999"
        Me.lbl累計点数Value.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl累計点数Value.Visible = False
        '
        'lbl累計買上額Value
        '
        Me.lbl累計買上額Value.BackColor = System.Drawing.Color.White
        Me.lbl累計買上額Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl累計買上額Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl累計買上額Value.ForeColor = System.Drawing.Color.Black
        Me.lbl累計買上額Value.Location = New System.Drawing.Point(137, 415)
        Me.lbl累計買上額Value.Name = "lbl累計買上額Value"
        Me.lbl累計買上額Value.Size = New System.Drawing.Size(139, 20)
        Me.lbl累計買上額Value.TabIndex = 77
        Me.lbl累計買上額Value.Tag = "1"
        Me.lbl累計買上額Value.Text = "999,999,999,999"
        Me.lbl累計買上額Value.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl累計買上額Value.Visible = False
        '
        'lbl累計点数
        '
        Me.lbl累計点数.BackColor = System.Drawing.Color.LightBlue
        Me.lbl累計点数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl累計点数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl累計点数.ForeColor = System.Drawing.Color.Black
        Me.lbl累計点数.Location = New System.Drawing.Point(36, 435)
        Me.lbl累計点数.Name = "lbl累計点数"
        Me.lbl累計点数.Size = New System.Drawing.Size(100, 20)
        Me.lbl累計点数.TabIndex = 76
        Me.lbl累計点数.Tag = "1"
        Me.lbl累計点数.Text = "累計点数"
        Me.lbl累計点数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl累計点数.Visible = False
        '
        'lbl累計買上額
        '
        Me.lbl累計買上額.BackColor = System.Drawing.Color.LightBlue
        Me.lbl累計買上額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl累計買上額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl累計買上額.ForeColor = System.Drawing.Color.Black
        Me.lbl累計買上額.Location = New System.Drawing.Point(36, 415)
        Me.lbl累計買上額.Name = "lbl累計買上額"
        Me.lbl累計買上額.Size = New System.Drawing.Size(100, 20)
        Me.lbl累計買上額.TabIndex = 75
        Me.lbl累計買上額.Tag = "1"
        Me.lbl累計買上額.Text = "累計買上額"
        Me.lbl累計買上額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl累計買上額.Visible = False
        '
        'lbl最終日データ
        '
        Me.lbl最終日データ.BackColor = System.Drawing.SystemColors.Control
        Me.lbl最終日データ.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl最終日データ.ForeColor = System.Drawing.Color.Blue
        Me.lbl最終日データ.Location = New System.Drawing.Point(281, 307)
        Me.lbl最終日データ.Name = "lbl最終日データ"
        Me.lbl最終日データ.Size = New System.Drawing.Size(120, 20)
        Me.lbl最終日データ.TabIndex = 79
        Me.lbl最終日データ.Tag = "1"
        Me.lbl最終日データ.Text = "最終日データ"
        Me.lbl最終日データ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl最終日データ.Visible = False
        '
        'lbl売掛情報
        '
        Me.lbl売掛情報.BackColor = System.Drawing.SystemColors.Control
        Me.lbl売掛情報.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl売掛情報.ForeColor = System.Drawing.Color.Blue
        Me.lbl売掛情報.Location = New System.Drawing.Point(282, 382)
        Me.lbl売掛情報.Name = "lbl売掛情報"
        Me.lbl売掛情報.Size = New System.Drawing.Size(120, 20)
        Me.lbl売掛情報.TabIndex = 80
        Me.lbl売掛情報.Tag = "1"
        Me.lbl売掛情報.Text = "売 掛 情 報"
        Me.lbl売掛情報.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl売掛情報.Visible = False
        '
        'lbl最終買上日
        '
        Me.lbl最終買上日.BackColor = System.Drawing.Color.LightBlue
        Me.lbl最終買上日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl最終買上日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl最終買上日.ForeColor = System.Drawing.Color.Black
        Me.lbl最終買上日.Location = New System.Drawing.Point(327, 327)
        Me.lbl最終買上日.Name = "lbl最終買上日"
        Me.lbl最終買上日.Size = New System.Drawing.Size(100, 20)
        Me.lbl最終買上日.TabIndex = 81
        Me.lbl最終買上日.Tag = "1"
        Me.lbl最終買上日.Text = "買上日"
        Me.lbl最終買上日.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl最終買上日.Visible = False
        '
        'lbl最終買上額
        '
        Me.lbl最終買上額.BackColor = System.Drawing.Color.LightBlue
        Me.lbl最終買上額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl最終買上額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl最終買上額.ForeColor = System.Drawing.Color.Black
        Me.lbl最終買上額.Location = New System.Drawing.Point(327, 347)
        Me.lbl最終買上額.Name = "lbl最終買上額"
        Me.lbl最終買上額.Size = New System.Drawing.Size(100, 20)
        Me.lbl最終買上額.TabIndex = 82
        Me.lbl最終買上額.Tag = "1"
        Me.lbl最終買上額.Text = "買上額"
        Me.lbl最終買上額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl最終買上額.Visible = False
        '
        'lbl最終買上額Value
        '
        Me.lbl最終買上額Value.BackColor = System.Drawing.Color.White
        Me.lbl最終買上額Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl最終買上額Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl最終買上額Value.ForeColor = System.Drawing.Color.Black
        Me.lbl最終買上額Value.Location = New System.Drawing.Point(428, 347)
        Me.lbl最終買上額Value.Name = "lbl最終買上額Value"
        Me.lbl最終買上額Value.Size = New System.Drawing.Size(139, 20)
        Me.lbl最終買上額Value.TabIndex = 83
        Me.lbl最終買上額Value.Tag = "1"
        Me.lbl最終買上額Value.Text = "999,999,999,999"
        Me.lbl最終買上額Value.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl最終買上額Value.Visible = False
        '
        'lbl最終買上日Value
        '
        Me.lbl最終買上日Value.BackColor = System.Drawing.Color.White
        Me.lbl最終買上日Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl最終買上日Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl最終買上日Value.ForeColor = System.Drawing.Color.Black
        Me.lbl最終買上日Value.Location = New System.Drawing.Point(428, 327)
        Me.lbl最終買上日Value.Name = "lbl最終買上日Value"
        Me.lbl最終買上日Value.Size = New System.Drawing.Size(139, 20)
        Me.lbl最終買上日Value.TabIndex = 84
        Me.lbl最終買上日Value.Tag = "1"
        Me.lbl最終買上日Value.Text = "9999/99/99"
        Me.lbl最終買上日Value.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl最終買上日Value.Visible = False
        '
        'lbl売掛残高Value
        '
        Me.lbl売掛残高Value.BackColor = System.Drawing.Color.White
        Me.lbl売掛残高Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl売掛残高Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl売掛残高Value.ForeColor = System.Drawing.Color.Black
        Me.lbl売掛残高Value.Location = New System.Drawing.Point(429, 402)
        Me.lbl売掛残高Value.Name = "lbl売掛残高Value"
        Me.lbl売掛残高Value.Size = New System.Drawing.Size(139, 20)
        Me.lbl売掛残高Value.TabIndex = 87
        Me.lbl売掛残高Value.Tag = "1"
        Me.lbl売掛残高Value.Text = "999,999,999,999"
        Me.lbl売掛残高Value.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl売掛残高Value.Visible = False
        '
        'lbl売掛残高
        '
        Me.lbl売掛残高.BackColor = System.Drawing.Color.LightBlue
        Me.lbl売掛残高.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl売掛残高.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl売掛残高.ForeColor = System.Drawing.Color.Black
        Me.lbl売掛残高.Location = New System.Drawing.Point(328, 402)
        Me.lbl売掛残高.Name = "lbl売掛残高"
        Me.lbl売掛残高.Size = New System.Drawing.Size(100, 20)
        Me.lbl売掛残高.TabIndex = 85
        Me.lbl売掛残高.Tag = "1"
        Me.lbl売掛残高.Text = "売掛残高"
        Me.lbl売掛残高.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl売掛残高.Visible = False
        '
        'lbl過去ポイント
        '
        Me.lbl過去ポイント.BackColor = System.Drawing.Color.LightBlue
        Me.lbl過去ポイント.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl過去ポイント.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl過去ポイント.ForeColor = System.Drawing.Color.Black
        Me.lbl過去ポイント.Location = New System.Drawing.Point(582, 327)
        Me.lbl過去ポイント.Name = "lbl過去ポイント"
        Me.lbl過去ポイント.Size = New System.Drawing.Size(100, 20)
        Me.lbl過去ポイント.TabIndex = 88
        Me.lbl過去ポイント.Tag = "1"
        Me.lbl過去ポイント.Text = "加算ポイント"
        Me.lbl過去ポイント.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl過去ポイント.Visible = False
        '
        'lbl過去ポイントValue
        '
        Me.lbl過去ポイントValue.BackColor = System.Drawing.Color.White
        Me.lbl過去ポイントValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl過去ポイントValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl過去ポイントValue.ForeColor = System.Drawing.Color.Black
        Me.lbl過去ポイントValue.Location = New System.Drawing.Point(683, 327)
        Me.lbl過去ポイントValue.Name = "lbl過去ポイントValue"
        Me.lbl過去ポイントValue.Size = New System.Drawing.Size(100, 20)
        Me.lbl過去ポイントValue.TabIndex = 89
        Me.lbl過去ポイントValue.Tag = "1"
        Me.lbl過去ポイントValue.Text = "999,999,999"
        Me.lbl過去ポイントValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl過去ポイントValue.Visible = False
        '
        'lbl現在ポイントValue
        '
        Me.lbl現在ポイントValue.BackColor = System.Drawing.Color.White
        Me.lbl現在ポイントValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl現在ポイントValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl現在ポイントValue.ForeColor = System.Drawing.Color.Black
        Me.lbl現在ポイントValue.Location = New System.Drawing.Point(683, 347)
        Me.lbl現在ポイントValue.Name = "lbl現在ポイントValue"
        Me.lbl現在ポイントValue.Size = New System.Drawing.Size(100, 20)
        Me.lbl現在ポイントValue.TabIndex = 91
        Me.lbl現在ポイントValue.Tag = "1"
        Me.lbl現在ポイントValue.Text = "999,999,999"
        Me.lbl現在ポイントValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl現在ポイントValue.Visible = False
        '
        'lbl現在ポイント
        '
        Me.lbl現在ポイント.BackColor = System.Drawing.Color.LightBlue
        Me.lbl現在ポイント.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl現在ポイント.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl現在ポイント.ForeColor = System.Drawing.Color.Black
        Me.lbl現在ポイント.Location = New System.Drawing.Point(582, 348)
        Me.lbl現在ポイント.Name = "lbl現在ポイント"
        Me.lbl現在ポイント.Size = New System.Drawing.Size(100, 20)
        Me.lbl現在ポイント.TabIndex = 90
        Me.lbl現在ポイント.Tag = "1"
        Me.lbl現在ポイント.Text = "還元ポイント"
        Me.lbl現在ポイント.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl現在ポイント.Visible = False
        '
        'lbl累計ポイントValue
        '
        Me.lbl累計ポイントValue.BackColor = System.Drawing.Color.White
        Me.lbl累計ポイントValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl累計ポイントValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl累計ポイントValue.ForeColor = System.Drawing.Color.Black
        Me.lbl累計ポイントValue.Location = New System.Drawing.Point(683, 368)
        Me.lbl累計ポイントValue.Name = "lbl累計ポイントValue"
        Me.lbl累計ポイントValue.Size = New System.Drawing.Size(100, 20)
        Me.lbl累計ポイントValue.TabIndex = 93
        Me.lbl累計ポイントValue.Tag = "1"
        Me.lbl累計ポイントValue.Text = "999,999,999"
        Me.lbl累計ポイントValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl累計ポイントValue.Visible = False
        '
        'lbl累計ポイント
        '
        Me.lbl累計ポイント.BackColor = System.Drawing.Color.LightBlue
        Me.lbl累計ポイント.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl累計ポイント.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl累計ポイント.ForeColor = System.Drawing.Color.Black
        Me.lbl累計ポイント.Location = New System.Drawing.Point(582, 368)
        Me.lbl累計ポイント.Name = "lbl累計ポイント"
        Me.lbl累計ポイント.Size = New System.Drawing.Size(100, 20)
        Me.lbl累計ポイント.TabIndex = 92
        Me.lbl累計ポイント.Tag = "1"
        Me.lbl累計ポイント.Text = "現在ポイント"
        Me.lbl累計ポイント.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl累計ポイント.Visible = False
        '
        'CntFP86
        '
        Me.CntFP86.Location = New System.Drawing.Point(-1, 477)
        Me.CntFP86.Name = "CntFP86"
        Me.CntFP86.Size = New System.Drawing.Size(794, 101)
        Me.CntFP86.TabIndex = 94
        '
        'FrmMT1005_実績
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 573)
        Me.ControlBox = False
        Me.Controls.Add(Me.CntFP86)
        Me.Controls.Add(Me.lbl累計ポイントValue)
        Me.Controls.Add(Me.lbl累計ポイント)
        Me.Controls.Add(Me.lbl現在ポイントValue)
        Me.Controls.Add(Me.lbl現在ポイント)
        Me.Controls.Add(Me.lbl過去ポイントValue)
        Me.Controls.Add(Me.lbl過去ポイント)
        Me.Controls.Add(Me.lbl売掛残高Value)
        Me.Controls.Add(Me.lbl売掛残高)
        Me.Controls.Add(Me.lbl最終買上日Value)
        Me.Controls.Add(Me.lbl最終買上額Value)
        Me.Controls.Add(Me.lbl最終買上額)
        Me.Controls.Add(Me.lbl最終買上日)
        Me.Controls.Add(Me.lbl売掛情報)
        Me.Controls.Add(Me.lbl最終日データ)
        Me.Controls.Add(Me.lbl累計点数Value)
        Me.Controls.Add(Me.lbl累計買上額Value)
        Me.Controls.Add(Me.lbl累計点数)
        Me.Controls.Add(Me.lbl累計買上額)
        Me.Controls.Add(Me.lbl当期点数Value)
        Me.Controls.Add(Me.lbl当月点数Value)
        Me.Controls.Add(Me.lbl当期買上額Value)
        Me.Controls.Add(Me.lbl当期点数)
        Me.Controls.Add(Me.lbl当期買上額)
        Me.Controls.Add(Me.lbl当月点数)
        Me.Controls.Add(Me.lbl当月買上額Value)
        Me.Controls.Add(Me.lbl当月買上額)
        Me.Controls.Add(Me.lbl前年月12買上額)
        Me.Controls.Add(Me.lbl前年月11買上額)
        Me.Controls.Add(Me.lbl前年月10買上額)
        Me.Controls.Add(Me.lbl前年月09買上額)
        Me.Controls.Add(Me.lbl前年月08買上額)
        Me.Controls.Add(Me.lbl前年月07買上額)
        Me.Controls.Add(Me.lbl前年月06買上額)
        Me.Controls.Add(Me.lbl前年月05買上額)
        Me.Controls.Add(Me.lbl前年月04買上額)
        Me.Controls.Add(Me.lbl前年月03買上額)
        Me.Controls.Add(Me.lbl前年月02買上額)
        Me.Controls.Add(Me.lbl前年月01買上額)
        Me.Controls.Add(Me.lbl前年月12来店数)
        Me.Controls.Add(Me.lbl前年月11来店数)
        Me.Controls.Add(Me.lbl前年月10来店数)
        Me.Controls.Add(Me.lbl前年月09来店数)
        Me.Controls.Add(Me.lbl前年月08来店数)
        Me.Controls.Add(Me.lbl前年月07来店数)
        Me.Controls.Add(Me.lbl前年月06来店数)
        Me.Controls.Add(Me.lbl前年月05来店数)
        Me.Controls.Add(Me.lbl前年月04来店数)
        Me.Controls.Add(Me.lbl前年月03来店数)
        Me.Controls.Add(Me.lbl前年月02来店数)
        Me.Controls.Add(Me.lbl前年月01来店数)
        Me.Controls.Add(Me.lbl本年月12買上額)
        Me.Controls.Add(Me.lbl本年月11買上額)
        Me.Controls.Add(Me.lbl本年月10買上額)
        Me.Controls.Add(Me.lbl本年月09買上額)
        Me.Controls.Add(Me.lbl本年月08買上額)
        Me.Controls.Add(Me.lbl本年月07買上額)
        Me.Controls.Add(Me.lbl本年月06買上額)
        Me.Controls.Add(Me.lbl本年月05買上額)
        Me.Controls.Add(Me.lbl本年月04買上額)
        Me.Controls.Add(Me.lbl本年月03買上額)
        Me.Controls.Add(Me.lbl本年月02買上額)
        Me.Controls.Add(Me.lbl本年月01買上額)
        Me.Controls.Add(Me.lbl本年月12来店数)
        Me.Controls.Add(Me.lbl本年月11来店数)
        Me.Controls.Add(Me.lbl本年月10来店数)
        Me.Controls.Add(Me.lbl本年月09来店数)
        Me.Controls.Add(Me.lbl本年月08来店数)
        Me.Controls.Add(Me.lbl本年月07来店数)
        Me.Controls.Add(Me.lbl本年月06来店数)
        Me.Controls.Add(Me.lbl本年月05来店数)
        Me.Controls.Add(Me.lbl本年月04来店数)
        Me.Controls.Add(Me.lbl本年月03来店数)
        Me.Controls.Add(Me.lbl本年月02来店数)
        Me.Controls.Add(Me.lbl月12)
        Me.Controls.Add(Me.lbl月11)
        Me.Controls.Add(Me.lbl月10)
        Me.Controls.Add(Me.lbl月09)
        Me.Controls.Add(Me.lbl月08)
        Me.Controls.Add(Me.lbl月07)
        Me.Controls.Add(Me.lbl月06)
        Me.Controls.Add(Me.lbl月05)
        Me.Controls.Add(Me.lbl月04)
        Me.Controls.Add(Me.lbl月03)
        Me.Controls.Add(Me.lbl月02)
        Me.Controls.Add(Me.lbl本年月01来店数)
        Me.Controls.Add(Me.lbl月01)
        Me.Controls.Add(Me.lbl前年買上額)
        Me.Controls.Add(Me.lbl前年来店数)
        Me.Controls.Add(Me.lbl本年買上額)
        Me.Controls.Add(Me.lbl本年来店数)
        Me.Controls.Add(Me.lbl前年)
        Me.Controls.Add(Me.lbl本年)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMT1005_実績"
        Me.Text = "FrmMT1005_実績"
        Me.ResumeLayout(False)

    End Sub
End Class
