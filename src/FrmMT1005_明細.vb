' Shows a detail DataTable supplied by the caller in a grid, with F1 as the only function key,
' which closes the form. The caller passes the raw rows in through the write-only property before
' the form loads. Load rebuilds those rows into a display table, converting codes to names through
' lookup functions, and then re-sorts that table into a new copy. Shown sets up the function-key
' panel, binds the sorted table to the grid and focuses it. KeyDown passes key presses to the
' panel, and the panel's event comes back here with the key number.
Option Strict On
Option Explicit On

Public Class FrmMT1005_明細
    ''+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    ''
    ''  機能　　    : ブランク（明細画面）
    ''
    ''++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '-------------------------------------------------------------------------------
    '　定数定義
    '-------------------------------------------------------------------------------
    '----- ファンクション定義  -----
    Const F戻る As Integer = 1

    '-------------------------------------------------------------------------------
    '　変数定義
    '-------------------------------------------------------------------------------
    '読込結果　2/6
    Dim dtbMeisai As DataTable = New DataTable

    '編集済DataTable　2/6
    Private dtbMain As DataTable

    '-------------------------------------------------------------------------------
    '　プロパティ
    '-------------------------------------------------------------------------------
    '' <summary>
    '' 明細データ設定 2/6
    '' </summary>
    Public WriteOnly Property 明細() As DataTable
        Set(ByVal value As DataTable)
            ' Only the reference is stored, and it is read during Load, so it must be assigned
            ' before the form loads. If it is never set, the field's initial empty table gives an
            ' empty grid.
            dtbMeisai = value
        End Set
    End Property

    '-------------------------------------------------------------------------------
    '　イベント
    '-------------------------------------------------------------------------------
    '===============================================================================
    '     * 処理概要 : Load前処理
    '     * 関数名   : FrmMT1005_明細_Load
    '     * 引数     : なし
    '     * 戻り値   : なし
    '     * 備考     : なし
    '===============================================================================
    Private Sub FrmMT1005_明細_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' SDATE is sorted as text. The fixed pattern 0000/00/00 turns an eight-digit value such as
        ' 12345678 into the ten characters "1234/56/78", so descending text order matches
        ' descending numeric order. KUBN sorts by its label text, not by the original code.
        Dim strSort As String = "SDATE desc , TENPO, TANTO, KUBN, REGNO, DENP, GYO, JAN"

        '処理に必要な項目を取り込み成形
        SubDtbMeisai_To_dtbMain()

        'dtbMain表示順序設定　ここでは主に展開時大項目となるものをソートキーに設定する　2/12
        Dim dv As DataView = dtbMain.DefaultView
        ' Clone copies only the schema (columns, types and defaults), giving an empty table that
        ' receives the rows in view order.
        Dim dtb As DataTable = dtbMain.Clone

        dv.Sort = strSort
        For Each dr As DataRowView In dv
            ' ImportRow copies each row's values, so the rows are stored in dtb in the view's sort
            ' order and no longer depend on the view.
            dtb.ImportRow(dr.Row)
        Next

        dtbMain.Clear()
        ' After this swap the grid binds to a table whose physical row order is already the sorted
        ' order. The cleared original is no longer referenced by the form.
        dtbMain = dtb

    End Sub

    '===============================================================================
    '     * 処理概要 : Shown後処理
    '     * 関数名   : FrmMT1005_明細_Shown
    '     * 引数     : なし
    '     * 戻り値   : なし
    '     * 備考     : なし
    '===============================================================================
    Private Sub FrmMT1005_明細_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        'Fキー初期設定
        CntFP863.mcntFP_Init()

        'Fキー個別設定
        CntFP863.mcntFPintF_FUNC(0) = True
        ' F戻る is 1, which is the number KeyDown produces for F1 (Keys.F1 minus 111), so this slot
        ' is the panel's F1 key.
        CntFP863.mcntFPintF_FUNC(F戻る) = True
        CntFP863.mcntFPstrL_NAME(F戻る) = "F1"
        CntFP863.mcntFPstrB_NAME(F戻る) = "戻る"
        CntFP863.mcntFPcolBColor(F戻る) = Color.LightCoral
        CntFP863.mcntFPcolFColor(F戻る) = Color.Black

        'Fキー表示　※必ず設定後実行すること
        CntFP863.cntsubFP_Disp(1)

        'dtbMainをデータソースとして設定
        If dtbMain.Rows.Count > 26 Then

            ' With more than 26 rows the grid is 18 pixels wider than the 994 used otherwise. The
            ' count comes from the sorted table built in Load.
            DgvMeisai.Width = 1012

        Else

            DgvMeisai.Width = 994

        End If

        ' Binding happens after the width is decided and after Load has replaced dtbMain, so the
        ' grid gets the sorted copy.
        DgvMeisai.DataSource = dtbMain

        DgvMeisai.Visible = True
        DgvMeisai.Refresh()

        DgvMeisai.Focus()

    End Sub

    '===============================================================================
    '     * 処理概要 : キーイベント
    '     * 関数名   : FrmMT1005_明細_KeyDown
    '     * 引数     : sender SENDER, e KEY EVENT
    '     * 戻り値   : なし
    '     * 備考     : なし
    '===============================================================================
    Private Sub FrmMT1005_明細_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' Pressing Shift asks the panel for display mode 2 instead of the mode 1 set in Shown.
        If (e.KeyCode = Keys.ShiftKey) Then

            'Shift Key Down

            CntFP863.cntsubFP_Disp(2)

        End If

        ' Keys.F1 is 112 and the F keys run consecutively through F24, so subtracting 111 turns F1
        ' into 1 and F24 into 24. Focus moves to the panel first, and then the key number is
        ' passed to its check.
        If e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F24 Then
            'コントロールフォーカス設定
            CntFP863.Focus()
            'Fキー押下処理（e.keycode-111）にすることで引数１～１２で指定可能
            CntFP863.cntFkey_Down_Chk(e.KeyCode - 111)

        End If

    End Sub

    '===============================================================================
    '     * 処理概要 : CntFP863_cntFkey_Down
    '     * 関数名   : CntFP863_cntFkey_Down
    '     * 引数     : SENDER SENDER, e KEY EVENT
    '     * 戻り値   : なし
    '     * 備考     : Fキーパネル　フォーカスイベントFromの左下に表示
    '===============================================================================
    Private Sub CntFP863_cntFkey_Down(ByVal e As Integer) Handles CntFP863.cntFkey_Down
        ' e is the function number from the panel. Only F戻る (1) is handled, and any other number
        ' does nothing.
        Select Case e
            Case F戻る
                ' Hides the grid and then closes the form. Nothing is written back to the caller's
                ' table.
                DgvMeisai.Visible = False
                Me.Close()

        End Select

        e = 0
    End Sub

    '-------------------------------------------------------------------------------
    '　サブルーチン
    '-------------------------------------------------------------------------------
    '===============================================================================
    '     * 処理概要 : DgvMeisai用Datatable編集
    '     * 関数名   : SubDtbMeisai_To_dtbMain
    '     * 引数     : - 
    '     * 戻り値   : なし
    '     * 機能説明 : Dgvへ表示用DatatableにDataSource用datatableから該当データ項目をコピーし、整形する（顧客別にコピー）
    '     * 備考     : なし
    '===============================================================================
    Private Sub SubDtbMeisai_To_dtbMain()
        'dtbMeisaiは既に顧客単位だから　同一顧客グループで考える

        '最大レコードは（顧客の）　全レコード分
        Dim intMaxRow As Integer = dtbMeisai.Rows.Count - 1

        Dim dtr As DataRow
        Dim i As Integer

        ' 支払先毎のデータtable作成
        If dtbMain Is Nothing Then

            ' 支払先データtable格納領域定義 
            dtbMain = New DataTable

            ' データテーブル項目定義（汎用化できる内容）
            SubdtbMain_Set()
        End If

        ' データtableをクリア
        dtbMain.Clear()

        ' With zero source rows, intMaxRow is -1 and the loop body never runs.
        For i = 0 To intMaxRow

            ' データtable行格納初期化 
            dtr = dtbMeisai.Rows(i)

            ' データtable追加 
            Dim dtr1 As DataRow = dtbMain.NewRow

            'dtbMeisai（ＤｇｖMeisai上段）
            dtr1.Item("SDATE") = Format(CInt(dtr("S_DATE")), "0000/00/00")
            ' Format returns text such as "7". The Integer column converts it back when assigned,
            ' so the stored value is numeric.
            dtr1.Item("TENPO") = Format(CInt(dtr("TENPO")), "#0")
            dtr1.Item("TENPOnm") = FncTENPO_NM_GET(CInt(dtr("TENPO")))
            dtr1.Item("TANTO") = CLng(dtr("TANTO"))
            dtr1.Item("TANTOnm") = FncTANTO_NM_GET(CLng(dtr("TANTO")))

            ' Codes 1 and 2 get labels. Any other code, including 0, shows a question mark instead
            ' of failing.
            Select Case CInt(dtr("KUBN"))
                Case 1
                    dtr1.Item("KUBN") = "売上"
                Case 2
                    dtr1.Item("KUBN") = "返品"
                Case Else
                    dtr1.Item("KUBN") = "？"
            End Select
            dtr1.Item("REGNO") = CInt(dtr("REGNO"))
            dtr1.Item("DENP") = CInt(dtr("DENP"))
            dtr1.Item("GYO") = CInt(dtr("GYO"))
            dtr1.Item("BUMON") = Format(CInt(dtr("BUMON")), "#0")
            dtr1.Item("MAKERnm") = FncMAKER_NM_GET(CInt(dtr("MAKER")))
            dtr1.Item("HINBAN") = CStr(dtr("HINBAN"))
            ' gintColor_Select chooses where the color name comes from. A value of 0 looks up the
            ' COLONO code with category 8, and any other value uses the COLOR text in the row. The
            ' size choice below works the same way, with category 6 and SSIZE.
            If gintColor_Select = 0 Then
                'カラー管理マスターより名称取得
                dtr1.Item("COLORnm") = FncSNAME_NM_GET(8, CInt(dtr("COLONO")))
            Else
                'オリジナルカラー名称	
                dtr1.Item("COLORnm") = CStr(dtr("COLOR"))
            End If

            If gintSize_Select = 0 Then
                'サイズマスタより名称取得
                dtr1.Item("SIZEnm") = FncSNAME_NM_GET(6, CInt(dtr("SIZENO")))
            Else
                ' オリジナルサイズ名称
                dtr1.Item("SIZEnm") = CStr(dtr("SSIZE"))
            End If

            ' JAN is read with CLng and stored in the only Long column. Format's text is converted
            ' back to a number on assignment.
            dtr1.Item("JAN") = Format(CLng(dtr("JAN")), "#0")
            If CLng(dtr("JAN")) = 0 Then
                ' When JAN is 0, the shown name falls back to the department name from BUMON.
                ' Otherwise the name is looked up by store and JAN together.
                dtr1.Item("JANnm") = FncBUMON_NM_GET(CInt(dtr("BUMON")))
            Else
                dtr1.Item("JANnm") = FncJAN_NM_GET(CInt(dtr("TENPO")), CLng(dtr("JAN")))
            End If

            dtr1.Item("KOSU") = Format(CInt(dtr("KOSU")), "#0")
            ' The source and display names differ here: URKEIS feeds UKEIS, and NEBKS feeds NEBI.
            dtr1.Item("UKEIS") = Format(CInt(dtr("URKEIS")), "#0")
            dtr1.Item("NEBI") = Format(CInt(dtr("NEBKS")), "#0")

            ' データtable追加 
            dtbMain.Rows.Add(dtr1)
        Next

    End Sub

    '===============================================================================
    '     * 処理概要 : DgvMeisai用Datatable項目定義
    '     * 関数名   : SubdtbMain_Set
    '     * 引数     : - 
    '     * 戻り値   : なし
    '     * 機能説明 : Dgvへ表示用Datatableのデータ項目定義を行う
    '     * 備考     : なし
    '===============================================================================
    Private Sub SubdtbMain_Set()

        'アイテム定義　データグリッドメイン列向け　単位で画面上の大項目
        'dtbMeisaiより

        '売上日付
        dtbMain.Columns.Add("SDATE", GetType(String))
        ' Each column's default gives new rows empty text or zero until the copy loop fills them.
        ' Because the schema is added only when dtbMain is first created, this routine runs once
        ' per form instance.
        dtbMain.Columns("SDATE").DefaultValue = ""

        '店舗
        dtbMain.Columns.Add("TENPO", GetType(Integer))
        ' TENPO is typed Integer even though the copy loop assigns formatted text, so the stored
        ' value and the sort key stay numeric.
        dtbMain.Columns("TENPO").DefaultValue = 0
        '店舗名称
        dtbMain.Columns.Add("TENPOnm", GetType(String))
        dtbMain.Columns("TENPOnm").DefaultValue = ""

        '担当
        dtbMain.Columns.Add("TANTO", GetType(Integer))
        dtbMain.Columns("TANTO").DefaultValue = 0
        '担当名称
        dtbMain.Columns.Add("TANTOnm", GetType(String))
        dtbMain.Columns("TANTOnm").DefaultValue = ""

        '売上区分
        dtbMain.Columns.Add("KUBN", GetType(String))
        ' KUBN is text because the copy loop stores the label rather than the numeric code, and
        ' Load sorts on that label.
        dtbMain.Columns("KUBN").DefaultValue = ""

        dtbMain.Columns.Add("REGNO", GetType(Integer))
        dtbMain.Columns("REGNO").DefaultValue = 0
        dtbMain.Columns.Add("DENP", GetType(Integer))
        dtbMain.Columns("DENP").DefaultValue = 0
        dtbMain.Columns.Add("GYO", GetType(Integer))
        ' REGNO, DENP and GYO are unlabeled Integer columns. They are the last sort keys in Load
        ' before JAN.
        dtbMain.Columns("GYO").DefaultValue = 0
        '部門
        dtbMain.Columns.Add("BUMON", GetType(Integer))
        dtbMain.Columns("BUMON").DefaultValue = 0
        'メーカー名称
        dtbMain.Columns.Add("MAKERnm", GetType(String))
        dtbMain.Columns("MAKERnm").DefaultValue = ""
        '品番
        dtbMain.Columns.Add("HINBAN", GetType(String))
        dtbMain.Columns("HINBAN").DefaultValue = ""
        'カラー
        dtbMain.Columns.Add("COLORnm", GetType(String))
        dtbMain.Columns("COLORnm").DefaultValue = ""
        'サイズ
        dtbMain.Columns.Add("SIZEnm", GetType(String))
        dtbMain.Columns("SIZEnm").DefaultValue = ""
        'Jancode 
        dtbMain.Columns.Add("JAN", GetType(Long))
        dtbMain.Columns("JAN").DefaultValue = 0
        'JAN商品名称
        dtbMain.Columns.Add("JANnm", GetType(String))
        dtbMain.Columns("JANnm").DefaultValue = ""
        '個数
        dtbMain.Columns.Add("KOSU", GetType(Integer))
        dtbMain.Columns("KOSU").DefaultValue = 0
        '売上金額
        dtbMain.Columns.Add("UKEIS", GetType(Integer))
        dtbMain.Columns("UKEIS").DefaultValue = 0
        '値引金額
        dtbMain.Columns.Add("NEBI", GetType(Integer))
        ' KOSU, UKEIS and NEBI hold integers, so the formatted text from the copy loop is
        ' converted back to numbers here as well.
        dtbMain.Columns("NEBI").DefaultValue = 0

    End Sub

End Class
