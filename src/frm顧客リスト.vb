' Lists customers from the KMF table whose kana name starts with a given prefix, and hands the
' chosen customer's code, card code and kana name back through read-only properties. The caller
' sets フリガナ and 位置 before showing the form. Load places the form, and Shown sets up the
' function-key panel, runs the query, builds the grid columns and binds the result. F12 or a
' double click copies the selected row into lngCd, lngCCd and strKana and closes the form. F1
' closes it without a pick, and key presses on the grid go through the form's KeyDown handler.
Imports System.Data.OracleClient
Public Class frm顧客リスト
    ''' <summary>
    ''' Base column widths in pixels, scaled by dblRate in Shown; the card column reuses
    ''' C_顧客CD_Width.
    ''' </summary>
    Private Const C_顧客CD_Width As Integer = 102
    Private Const C_顧客名_Width As Integer = 180
    Private Const C_カナ名_Width As Integer = 130
    Private Const C_電話番号_Width As Integer = 90
    Private Const C_携帯番号_Width As Integer = 90
    Private Const C_メール_Width As Integer = 200

    ''' <summary>
    ''' Slot numbers on the CntFP86 panel, equal to the function-key numbers F1, F3 and F12.
    ''' </summary>
    Private Const F_戻る As Integer = 1
    Private Const F_中止 As Integer = 3
    Private Const F_選択 As Integer = 12

    ''' <summary>
    ''' Copy of the panel's enabled flags for slots 1–24, filled in Shown after the keys are set;
    ''' index 0 is not copied.
    ''' </summary>
    Private mblnFKey(24) As Boolean

    ''' <summary>
    ''' Kana prefix for the search; when empty or Nothing, Len gives 0 and no kana filter is added.
    ''' </summary>
    Private strフリガナ As String

    ''' <summary>
    ''' Screen position worked out by 位置 and applied in Load; both stay 0 if 位置 is never set.
    ''' </summary>
    Private intTop As Integer
    Private intLeft As Integer

    ''' <summary>
    ''' Result of the pick, written only by F12 or a double click, and read by the caller through
    ''' 顧客コード, カードコード and カナ名.
    ''' </summary>
    Private lngCd As Long
    Private lngCCd As Long
    Private strKana As String

    ''' <summary>
    ''' Query result bound to dgvBody; F1 sets it to Nothing before closing.
    ''' </summary>
    Private DBTable As DataTable

#Region "プロパティ"
    Public WriteOnly Property フリガナ() As String
        Set(ByVal vData As String)
            strフリガナ = vData
        End Set
    End Property


    Public WriteOnly Property 位置() As mFrmMT1005
        Set(ByVal Value As mFrmMT1005)
            ' Centres this form over the given one with integer division, using this form's size
            ' at the moment the property is set. For example, a parent with Top 100 and Height 600
            ' and this form at Height 400 give 100 + (600 − 400) \ 2 = 200.
            intTop = Value.Top + ((Value.Height - Me.Height) \ 2)
            intLeft = Value.Left + ((Value.Width - Me.Width) \ 2)
        End Set
    End Property

    '顧客選択時に選択したCDをセットする
    Public ReadOnly Property 顧客コード() As Long
        Get
            ' 0 until a row is picked; Shown also resets it to 0 before binding the grid.
            Return lngCd
        End Get
    End Property

    Public ReadOnly Property カードコード() As Long
        Get
            Return lngCCd
        End Get
    End Property

    Public ReadOnly Property カナ名() As String
        Get
            Return strKana
        End Get
    End Property
#End Region

#Region "イベント処理"
    ''' <summary>
    ''' Load runs before the form first appears, so the stored position is applied before it is
    ''' displayed.
    ''' </summary>
    Private Sub frm顧客リスト_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Top = intTop
        Me.Left = intLeft

    End Sub

    ''' <summary>
    ''' The order matters here: panel setup, query, column build, and only then binding. Binding
    ''' needs the columns to exist, and the pick code needs the columns in a fixed order.
    ''' </summary>
    Private Sub frm顧客リスト_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Dim i As Integer
        Dim strSql As String = Nothing
        '------------------------------------------------------------------------------
        '   指定されたカナ名称の顧客一覧を表示
        '   KMF(顧客マスタ)より取得
        '------------------------------------------------------------------------------

        Dim cm As New OracleCommand
        Dim rd As System.Data.OracleClient.OracleDataReader


        CntFP86.mcntFP_Init()

        CntFP86.mcntFPintF_FUNC(0) = True
        CntFP86.mcntFPintF_FUNC(F_戻る) = True
        CntFP86.mcntFPstrL_NAME(F_戻る) = "F1"
        CntFP86.mcntFPstrB_NAME(F_戻る) = "戻る"
        CntFP86.mcntFPcolBColor(F_戻る) = System.Drawing.Color.LightCoral
        CntFP86.mcntFPcolFColor(F_戻る) = System.Drawing.Color.Black
        '
        CntFP86.mcntFPintF_FUNC(F_中止) = True
        CntFP86.mcntFPstrL_NAME(F_中止) = "F3"
        CntFP86.mcntFPstrB_NAME(F_中止) = "中止"
        CntFP86.mcntFPcolBColor(F_中止) = System.Drawing.Color.LightPink
        CntFP86.mcntFPcolFColor(F_中止) = System.Drawing.Color.Red

        CntFP86.mcntFPintF_FUNC(F_選択) = True
        CntFP86.mcntFPstrL_NAME(F_選択) = "F12"
        CntFP86.mcntFPstrB_NAME(F_選択) = "選択"
        CntFP86.mcntFPcolBColor(F_選択) = System.Drawing.Color.WhiteSmoke
        CntFP86.mcntFPcolFColor(F_選択) = System.Drawing.Color.DarkGreen

        'ファンクションキーをバッファへ（カスタマイズした場合の元設定へ戻す時のため）
        For i = 1 To 24
            mblnFKey(i) = CntFP86.mcntFPintF_FUNC(i)
        Next
        ' Draws page 1 of the panel from the settings above; page 2 is shown by the Shift key in
        ' KeyDown.
        CntFP86.cntsubFP_Disp(1)

        '顧客一覧を取得
        strSql = _
           "SELECT NVL(K.CD,      0) AS CD,    " & vbCrLf & _
           "       NVL(K.CCD,     0) AS CCD ,  " & vbCrLf & _
           "       NVL(K.NM,    ' ') AS NM,    " & vbCrLf & _
           "       NVL(K.KANA,  ' ') AS KANA,  " & vbCrLf & _
           "       NVL(K.TEL,   ' ') AS TEL,   " & vbCrLf & _
           "       NVL(K.KEITAI,' ') AS KEITAI," & vbCrLf & _
           "       NVL(K.MAIL,  ' ') AS MAIL   "
        ' The outer query reads KMF as K and joins it to the grouped subquery A built next.
        strSql = strSql & _
           "  FROM KMF K," & vbCrLf
        ' A holds one row per company and customer code, filtered by company and, when given, by
        ' kana prefix. The outer query then returns every K row whose company and code match a row
        ' of A, so each card row of a matching customer appears.
        strSql = strSql & _
           "  (SELECT NVL(KAISYA,0)  AS KAISYA," & vbCrLf & _
           "          NVL(CD,    0)  AS CD,    " & vbCrLf & _
           "      MIN(NVL(CCD,   0)) AS CCD    " & vbCrLf & _
           "     FROM KMF" & vbCrLf & _
           "    WHERE KAISYA=" & gintIni会社 & _
           vbCrLf
        ' The filter is added only for a non-empty prefix. The prefix is bound as :KANA with "%"
        ' appended, so "ｱｲ" matches kana names beginning with ｱｲ.
        If Len(strフリガナ) <> 0 Then
            strSql = strSql & _
               "  AND KANA LIKE :KANA" & vbCrLf
            cm.Parameters.AddWithValue("KANA", strフリガナ & "%")
        End If

        ' Rows come sorted by kana, then customer code, then card code; this is the grid order
        ' until a sortable header is clicked.
        strSql = strSql & _
            "    GROUP BY KAISYA, CD) A" & vbCrLf & _
            " WHERE K.KAISYA=A.KAISYA" & vbCrLf & _
            "   AND K.CD=A.CD" & vbCrLf & _
            " ORDER BY KANA,CD,CCD "


        Try
            With cm
                .CommandText = strSql
                .Connection = gcnnMate
            End With
            rd = cm.ExecuteReader()

            ' DataTable.Load reads the whole reader into memory, so the reader can be closed right
            ' after.
            DBTable = New DataTable()
            'DataTable設定
            DBTable.Load(rd, LoadOption.OverwriteChanges)

        Catch ex As System.Exception
            ' The error and the SQL are logged and the error is shown. The grid stays empty and
            ' the form stays open, and 顧客コード reads 0 once it is closed with F1.
            gobjCommDB.psbログ出力ERR(gstrPGMID, strSql, Nothing)
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "警告")
            Exit Sub
        Finally
            ' Finally also runs after the Exit Sub in Catch, so the reader is closed and the
            ' command disposed on both paths.
            If rd IsNot Nothing Then rd.Close()
            cm.Dispose()
        End Try

        ' With no rows, a message fetched through FncGET_MSG is shown and the form closes before
        ' any column is built.
        If DBTable.Rows.Count <= 0 Then
            gobjCommDB.FncGET_MSG(15, 0)
            MsgBox(gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "確認")
            Me.Close()
            Exit Sub
        End If

        'BINDING設定処理
        dgvBody.Columns.Clear()
        dgvBody.ColumnHeadersHeight = 25

        Dim dblRate As Double
        ' Above 20 rows each width is scaled to 98%, and CInt rounds the result. For example, 102
        ' gives CInt(99.96) = 100, and 180 gives CInt(176.4) = 176.
        If DBTable.Rows.Count <= 20 Then
            dblRate = 1.0
        Else
            dblRate = 0.98
        End If

        ' r is the insertion index, so the columns land at positions 0–6 in the order below. The
        ' pick code reads cells by position (0 = CD, 1 = CCD, 3 = KANA), so reordering these
        ' inserts changes what is returned.
        Dim r As Integer = 0

        Dim col As DataGridViewTextBoxColumn

        'KEYフィールド
        col = New DataGridViewTextBoxColumn
        With col
            .Name = "顧客番号"
            ' DataPropertyName must match a column alias from the query, or the column stays empty
            ' after binding.
            .DataPropertyName = "CD"
            .Visible = True
            .SortMode = DataGridViewColumnSortMode.Automatic
            .Width = CInt(C_顧客CD_Width * dblRate)
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' "#0" shows the code as a plain integer without separators.
            .DefaultCellStyle.Format = "#0"
            .HeaderText = "顧客番号"
            .HeaderCell.Style.BackColor = gColDgvﾗﾍﾞﾙ背景色
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With
        dgvBody.Columns.Insert(r, col)
        col = Nothing
        r = r + 1

        'KEYフィールド
        col = New DataGridViewTextBoxColumn
        With col
            .Name = "カード番号"
            .DataPropertyName = "CCD"
            .Visible = True
            .SortMode = DataGridViewColumnSortMode.Automatic
            .Width = CInt(C_顧客CD_Width * dblRate)
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .DefaultCellStyle.Format = Nothing
            .HeaderText = "カード番号"
            .HeaderCell.Style.BackColor = gColDgvﾗﾍﾞﾙ背景色
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With
        dgvBody.Columns.Insert(r, col)
        col = Nothing
        r = r + 1

        col = New DataGridViewTextBoxColumn
        With col
            .Name = "顧客名"
            .DataPropertyName = "NM"
            .Visible = True
            .SortMode = DataGridViewColumnSortMode.Automatic
            .Width = CInt(C_顧客名_Width * dblRate)
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .DefaultCellStyle.Format = Nothing
            .HeaderText = "顧客名"
            .HeaderCell.Style.BackColor = gColDgvﾗﾍﾞﾙ背景色
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With
        dgvBody.Columns.Insert(r, col)
        col = Nothing
        r = r + 1

        col = New DataGridViewTextBoxColumn
        With col
            .Name = "カナ名"
            .DataPropertyName = "KANA"
            .Visible = True
            .SortMode = DataGridViewColumnSortMode.Automatic
            .Width = CInt(C_カナ名_Width * dblRate)
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .DefaultCellStyle.Format = Nothing
            .HeaderText = "カナ名"
            .HeaderCell.Style.BackColor = gColDgvﾗﾍﾞﾙ背景色
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With
        dgvBody.Columns.Insert(r, col)
        col = Nothing
        r = r + 1

        col = New DataGridViewTextBoxColumn
        With col
            .Name = "電話番号"
            .DataPropertyName = "TEL"
            .Visible = True
            ' Phone, mobile and mail are not sortable; only the first four columns sort on a
            ' header click.
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .Width = CInt(C_電話番号_Width * dblRate)
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .DefaultCellStyle.Format = Nothing
            .HeaderText = "電話番号"
            .HeaderCell.Style.BackColor = gColDgvﾗﾍﾞﾙ背景色
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With
        dgvBody.Columns.Insert(r, col)
        col = Nothing
        r = r + 1

        col = New DataGridViewTextBoxColumn
        With col
            .Name = "携帯番号"
            .DataPropertyName = "KEITAI"
            .Visible = True
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .Width = CInt(C_携帯番号_Width * dblRate)
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .DefaultCellStyle.Format = Nothing
            .HeaderText = "携帯番号"
            .HeaderCell.Style.BackColor = gColDgvﾗﾍﾞﾙ背景色
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With
        dgvBody.Columns.Insert(r, col)
        col = Nothing
        r = r + 1

        col = New DataGridViewTextBoxColumn
        With col
            .Name = "メール"
            .DataPropertyName = "MAIL"
            .Visible = True
            .SortMode = DataGridViewColumnSortMode.NotSortable
            .Width = CInt(C_メール_Width * dblRate)
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .DefaultCellStyle.Format = Nothing
            .HeaderText = "ﾒｰﾙｱﾄﾞﾚｽ"
            .HeaderCell.Style.BackColor = gColDgvﾗﾍﾞﾙ背景色
            .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With
        dgvBody.Columns.Insert(r, col)
        col = Nothing


        'ダブルクリックで顧客コードを戻すため初期化
        lngCd = 0
        ' Binding comes after the columns are inserted, so each column is filled from the field
        ' named in its DataPropertyName.
        dgvBody.DataSource = DBTable

        dgvBody.Refresh()

        ' Focus goes to the grid so keys reach dgvBody_KeyDown straight away.
        dgvBody.Focus()

    End Sub

    ''' <summary>
    ''' F1 drops the table and closes without touching the pick fields. F12 needs a selected row and
    ''' returns its values; F3 is matched but does nothing.
    ''' </summary>
    Private Sub CntFP86_cntFkey_Down(ByVal e As Integer) Handles CntFP86.cntFkey_Down
        Dim iRow As Integer

        Select Case e
            Case F_戻る
                'メモリテーブルを閉じる
                DBTable = Nothing
                Me.Close()
            Case F_中止

            Case F_選択

                ' F12 with no selected row only warns and leaves the form open.
                If dgvBody.SelectedRows.Count <= 0 Then
                    MsgBox("行が選択されていません。", MsgBoxStyle.OkOnly, "警告")
                    Exit Sub
                End If
                ' Only the first selected row is used. The NVL calls in the query mean these cells
                ' are never database nulls, so CLng and ToString do not meet DBNull.
                iRow = dgvBody.SelectedRows.Item(0).Index
                'ＫＥＹ情報
                lngCd = CLng(dgvBody.Item(0, iRow).Value)   '顧客コード
                lngCCd = CLng(dgvBody.Item(1, iRow).Value)  'カードコード
                'かな名
                strKana = dgvBody.Item(3, iRow).Value.ToString()

                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Does the same as F12, except that with no selected row it returns without a message.
    ''' </summary>
    Private Sub dgvBody_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvBody.DoubleClick
        Dim iRow As Integer
        If dgvBody.SelectedRows.Count <= 0 Then Exit Sub
        iRow = dgvBody.SelectedRows.Item(0).Index

        'ＫＥＹ情報
        lngCd = CLng(dgvBody.Item(0, iRow).Value)   '顧客コード
        lngCCd = CLng(dgvBody.Item(1, iRow).Value)  'カードコード
        'かな名
        strKana = dgvBody.Item(3, iRow).Value.ToString()

        Me.Close()
    End Sub

    ''' <summary>
    ''' Shift shows page 2 of the panel. F1–F24 are mapped to 1–24 by subtracting 111 (Keys.F24 is
    ''' 135, giving 24), and focus moves to the panel first. The arrow and page keys set
    ''' gblnChk_Cancel and then move focus through the tab order.
    ''' </summary>
    Private Sub frm顧客リスト_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Dim pRow As Integer
        Dim pCol As Integer

        'ファンクション　キー==================================
        If e.KeyCode = System.Windows.Forms.Keys.ShiftKey Then
            '２頁目表示==========================================================
            CntFP86.cntsubFP_Disp(2)
            '=====================================================================
        ElseIf e.KeyCode >= System.Windows.Forms.Keys.F1 And e.KeyCode <= System.Windows.Forms.Keys.F24 Then
            CntFP86.Focus()
            CntFP86.cntFkey_Down_Chk(e.KeyCode - 111)  '1～24
            '======================================================================
        ElseIf e.KeyCode = System.Windows.Forms.Keys.Home Then
            ' Home uses the active control's Tag as an index into gudt項目Data and reads its
            ' mintHome value when that value is positive.
            pRow = CInt(ActiveControl.Tag)
            If gudt項目Data(pRow).mintHome > 0 Then
                pCol = gudt項目Data(pRow).mintHome
            End If
        ElseIf e.KeyCode = System.Windows.Forms.Keys.Up Then
            gblnChk_Cancel = True '中止は常にチェックしない
            ' Arguments are control, forward, tab stops only, nested controls, and wrap; False
            ' here moves to the previous control.
            SelectNextControl(ActiveControl, False, True, True, True)
        ElseIf e.KeyCode = System.Windows.Forms.Keys.Down Then
            gblnChk_Cancel = True '中止は常にチェックしない
            SelectNextControl(ActiveControl, True, True, True, True)
        ElseIf e.KeyCode = System.Windows.Forms.Keys.PageUp Then
            gblnChk_Cancel = True '中止は常にチェックしない
            SelectNextControl(ActiveControl, True, True, True, True)
        ElseIf e.KeyCode = System.Windows.Forms.Keys.PageDown Then
            gblnChk_Cancel = True '中止は常にチェックしない
            SelectNextControl(ActiveControl, False, True, True, True)
        End If
    End Sub

    ''' <summary>
    ''' Sends the grid's key presses through the form's handler, so function and navigation keys act
    ''' the same while the grid has focus.
    ''' </summary>
    Private Sub dgvBody_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvBody.KeyDown
        'dgv上でイベントをキャッチ
        frm顧客リスト_KeyDown(sender, e)

    End Sub
#End Region

End Class
