<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMT1005_明細
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lbl顧客番号 = New System.Windows.Forms.Label()
        Me.lbl顧客名Value = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl顧客 = New System.Windows.Forms.Label()
        Me.DgvMeisai = New System.Windows.Forms.DataGridView()
        Me.CntFP863 = New cntFkeyPanel.cntFkeyPanel()
        Me.買上日付 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.REGNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DENP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GYO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.店舗 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.店舗名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.担当 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.担当名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.区分 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.部門 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.メーカー = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.品番 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.カラー = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.サイズ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.商品 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.商品名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.数量 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.金額 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.値引 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        CType(Me.DgvMeisai, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl顧客番号
        '
        Me.lbl顧客番号.BackColor = System.Drawing.Color.LightBlue
        Me.lbl顧客番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客番号.ForeColor = System.Drawing.Color.Black
        Me.lbl顧客番号.Location = New System.Drawing.Point(52, 12)
        Me.lbl顧客番号.Name = "lbl顧客番号"
        Me.lbl顧客番号.Size = New System.Drawing.Size(100, 20)
        Me.lbl顧客番号.TabIndex = 96
        Me.lbl顧客番号.Tag = "1"
        Me.lbl顧客番号.Text = "顧客番号："
        Me.lbl顧客番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl顧客名Value
        '
        Me.lbl顧客名Value.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl顧客名Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客名Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客名Value.ForeColor = System.Drawing.Color.Black
        Me.lbl顧客名Value.Location = New System.Drawing.Point(280, 12)
        Me.lbl顧客名Value.Name = "lbl顧客名Value"
        Me.lbl顧客名Value.Size = New System.Drawing.Size(380, 20)
        Me.lbl顧客名Value.TabIndex = 98
        Me.lbl顧客名Value.Tag = "1"
        Me.lbl顧客名Value.Text = "ＮＮＮＮＮＮＮＮＮＮＮＮＮＮＮ"
        Me.lbl顧客名Value.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.Controls.Add(Me.lbl顧客)
        Me.Panel1.Controls.Add(Me.lbl顧客名Value)
        Me.Panel1.Controls.Add(Me.lbl顧客番号)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1012, 44)
        Me.Panel1.TabIndex = 99
        '
        'lbl顧客
        '
        Me.lbl顧客.BackColor = System.Drawing.Color.White
        Me.lbl顧客.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客.ForeColor = System.Drawing.Color.Black
        Me.lbl顧客.Location = New System.Drawing.Point(152, 12)
        Me.lbl顧客.Name = "lbl顧客"
        Me.lbl顧客.Size = New System.Drawing.Size(128, 20)
        Me.lbl顧客.TabIndex = 100
        Me.lbl顧客.Tag = "1"
        Me.lbl顧客.Text = "1234567890123"
        Me.lbl顧客.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DgvMeisai
        '
        Me.DgvMeisai.AllowUserToAddRows = False
        Me.DgvMeisai.AllowUserToDeleteRows = False
        Me.DgvMeisai.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvMeisai.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DgvMeisai.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DgvMeisai.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.買上日付, Me.REGNO, Me.DENP, Me.GYO, Me.店舗, Me.店舗名称, Me.担当, Me.担当名称, Me.区分, Me.部門, Me.メーカー, Me.品番, Me.カラー, Me.サイズ, Me.商品, Me.商品名称, Me.数量, Me.金額, Me.値引})
        Me.DgvMeisai.Location = New System.Drawing.Point(0, 44)
        Me.DgvMeisai.MultiSelect = False
        Me.DgvMeisai.Name = "DgvMeisai"
        Me.DgvMeisai.RowHeadersVisible = False
        Me.DgvMeisai.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DgvMeisai.RowTemplate.Height = 21
        Me.DgvMeisai.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvMeisai.Size = New System.Drawing.Size(1012, 572)
        Me.DgvMeisai.TabIndex = 100
        '
        'CntFP863
        '
        Me.CntFP863.Location = New System.Drawing.Point(0, 616)
        Me.CntFP863.Name = "CntFP863"
        Me.CntFP863.Size = New System.Drawing.Size(1015, 100)
        Me.CntFP863.TabIndex = 101
        '
        '買上日付
        '
        Me.買上日付.DataPropertyName = "SDATE"
        Me.買上日付.HeaderText = "買上日付"
        Me.買上日付.Name = "買上日付"
        Me.買上日付.Width = 70
        '
        'REGNO
        '
        Me.REGNO.DataPropertyName = "REGNO"
        Me.REGNO.HeaderText = "REGNO"
        Me.REGNO.Name = "REGNO"
        Me.REGNO.Visible = False
        '
        'DENP
        '
        Me.DENP.DataPropertyName = "DENP"
        Me.DENP.HeaderText = "DENP"
        Me.DENP.Name = "DENP"
        Me.DENP.Visible = False
        '
        'GYO
        '
        Me.GYO.DataPropertyName = "GYO"
        Me.GYO.HeaderText = "GYO"
        Me.GYO.Name = "GYO"
        Me.GYO.Visible = False
        '
        '店舗
        '
        Me.店舗.DataPropertyName = "TENPO"
        Me.店舗.HeaderText = "店舗"
        Me.店舗.Name = "店舗"
        Me.店舗.Visible = False
        '
        '店舗名称
        '
        Me.店舗名称.DataPropertyName = "TENPOnm"
        Me.店舗名称.HeaderText = "店舗"
        Me.店舗名称.Name = "店舗名称"
        Me.店舗名称.Width = 80
        '
        '担当
        '
        Me.担当.DataPropertyName = "TANTO"
        Me.担当.HeaderText = "担当"
        Me.担当.Name = "担当"
        Me.担当.Visible = False
        '
        '担当名称
        '
        Me.担当名称.DataPropertyName = "TANTOnm"
        Me.担当名称.HeaderText = "担当"
        Me.担当名称.Name = "担当名称"
        Me.担当名称.Width = 80
        '
        '区分
        '
        Me.区分.DataPropertyName = "KUBN"
        Me.区分.HeaderText = "区分"
        Me.区分.Name = "区分"
        Me.区分.Width = 50
        '
        '部門
        '
        Me.部門.DataPropertyName = "BUMON"
        Me.部門.HeaderText = "部門"
        Me.部門.Name = "部門"
        Me.部門.Visible = False
        '
        'メーカー
        '
        Me.メーカー.DataPropertyName = "MAKERnm"
        Me.メーカー.HeaderText = "ブランド"
        Me.メーカー.Name = "メーカー"
        Me.メーカー.Width = 80
        '
        '品番
        '
        Me.品番.DataPropertyName = "HINBAN"
        Me.品番.HeaderText = "品番"
        Me.品番.Name = "品番"
        Me.品番.Width = 90
        '
        'カラー
        '
        Me.カラー.DataPropertyName = "COLORnm"
        Me.カラー.HeaderText = "カラー"
        Me.カラー.Name = "カラー"
        Me.カラー.Width = 70
        '
        'サイズ
        '
        Me.サイズ.DataPropertyName = "SIZEnm"
        Me.サイズ.HeaderText = "サイズ"
        Me.サイズ.Name = "サイズ"
        Me.サイズ.Width = 70
        '
        '商品
        '
        Me.商品.DataPropertyName = "JAN"
        Me.商品.HeaderText = "商品"
        Me.商品.Name = "商品"
        Me.商品.Visible = False
        '
        '商品名称
        '
        Me.商品名称.DataPropertyName = "JANnm"
        Me.商品名称.HeaderText = "商品名称"
        Me.商品名称.Name = "商品名称"
        Me.商品名称.Width = 180
        '
        '数量
        '
        Me.数量.DataPropertyName = "KOSU"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "#,##0"
        Me.数量.DefaultCellStyle = DataGridViewCellStyle2
        Me.数量.HeaderText = "数量"
        Me.数量.Name = "数量"
        Me.数量.Width = 70
        '
        '金額
        '
        Me.金額.DataPropertyName = "UKEIS"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "#,##0"
        Me.金額.DefaultCellStyle = DataGridViewCellStyle3
        Me.金額.HeaderText = "金額"
        Me.金額.Name = "金額"
        Me.金額.Width = 80
        '
        '値引
        '
        Me.値引.DataPropertyName = "NEBI"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "#,##0"
        Me.値引.DefaultCellStyle = DataGridViewCellStyle4
        Me.値引.HeaderText = "値引"
        Me.値引.Name = "値引"
        Me.値引.Width = 70
        '
        'FrmMT1005_明細
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1012, 713)
        Me.ControlBox = False
        Me.Controls.Add(Me.CntFP863)
        Me.Controls.Add(Me.DgvMeisai)
        Me.Controls.Add(Me.Panel1)
        Me.KeyPreview = True
        Me.Name = "FrmMT1005_明細"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmMT1005_明細"
        Me.Panel1.ResumeLayout(False)
        CType(Me.DgvMeisai, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl顧客番号 As System.Windows.Forms.Label
    Friend WithEvents lbl顧客名Value As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl顧客 As System.Windows.Forms.Label
    Friend WithEvents DgvMeisai As System.Windows.Forms.DataGridView
    Friend WithEvents CntFP863 As cntFkeyPanel.cntFkeyPanel
    Friend WithEvents 買上日付 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents REGNO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DENP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GYO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 店舗 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 店舗名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 担当 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 担当名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 区分 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 部門 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents メーカー As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 品番 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents カラー As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents サイズ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 商品 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 商品名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 数量 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 値引 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
