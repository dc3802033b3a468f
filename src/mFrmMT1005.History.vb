' Loads one customer's sales history for the entered period and store and shows it in dgv履歴, and
' validates the two period boxes. sub履歴情報取得 fills the shared gPara基本, gPara取得M and gPara取得T
' arrays, passes them to the monitor form gFrmモニタ and runs it with ShowDialog. Afterwards it reads
' that form's row counts and output tables, converts both result sets into gdtb売上履歴, sorts them
' and binds them to the grid; sub項目追加 builds the grid columns from gudt項目Data. The period handlers
' share gblnChk_Cancel, gblnFromTo and gblnERR_On: Enter in the From box sets gblnFromTo so that
' the next From LostFocus copies the value into the To box, and the To LostFocus checks that From
' is not after To.
Partial Public Class mFrmMT1005
    Inherits System.Windows.Forms.Form

    '---------------------------------------------------------------------
    'プロシージャ名     :履歴情報取得
    '機能説明           :
    '   
    'パラメータ         : 
    '   
    '戻り値             :なし
    '備考               :
    '---------------------------------------------------------------------
    Private Sub sub履歴情報取得()

        Dim dblZoom As Double   '画面倍率

        Dim objDB As clsCommDB.mclsCommDB

        Dim drwDKubn As DataRow
        Dim objFind(0) As Object

        Dim dtbSort As DataTable
        Dim dvwView As DataView
        Dim drvRow As DataRowView

        Dim strSort As String
        Dim intCol As Integer

        Dim intRow As Integer

        Dim intIdx As Integer

        Dim drwDataRow As DataRow

        Dim frmFrmモニタ As Frmモニター明細.mFrmモニター明細

        Dim intDKubn As Integer

        Dim intF As Integer


        objDB = gobjCommDB

        ' A status message is put into CntFP before the fetch starts. Clearing objDB afterwards
        ' only drops this local reference; gobjCommDB is still used later.
        If objDB.FncGET_MSG(37, 37) = True Then
            CntFP.mcntFPstrMsg = objDB.mstrMsg_1
        End If
        CntFP.cntsubFP_Disp(5)
        objDB = Nothing
        CntFP.Refresh()


        ' Columns are cleared first, so a search that finds nothing leaves an empty grid instead
        ' of the previous result's columns.
        dgv履歴.Columns.Clear()



        '------------------
        'データ取得準備
        '------------------
        '基本パラメータ
        frmFrmモニタ = gFrmモニタ
        ' The arrays are read from the monitor form after subPara_new and edited here. They are
        ' then assigned back to that form before ShowDialog, so it works with these settings.
        frmFrmモニタ.subPara_new()

        gPara基本 = frmFrmモニタ.gPara基本
        gPara取得M = frmFrmモニタ.gPara取得M
        gPara取得T = frmFrmモニタ.gPara取得T

        '切替区分
        frmFrmモニタ.gintBaraType = 0
        ' These switches are read by the monitor form, so they must be set before ShowDialog.
        frmFrmモニタ.gintTABLE = 34
        frmFrmモニタ.gblnGeT明細 = True
        frmFrmモニタ.gblnGet合計 = True
        frmFrmモニタ.gblnFrmDisp = False
        frmFrmモニタ.gblnSort = True


        ' The monitor form runs minimized; ShowDialog still blocks this method until it closes.
        frmFrmモニタ.WindowState = FormWindowState.Minimized


        ' Every sort order from index 1 upward is reset, so only entry 3 ends up with order 1.
        ' Index 0 is not touched.
        For intF = 1 To UBound(gPara基本) Step 1
            gPara基本(intF).intOrderBy = 0
        Next
        '必須項目
        gPara基本(3).intOrderBy = 1

        '必須条件
        gPara基本(1).blnWhereFlag = True
        '検索期間From To
        gPara基本(1).lngFrom = CType(Replace(txt期間From.Text, "/", ""), Integer)
        ' Slashes are stripped from the period text and the remaining digits are converted to
        ' Integer. Text that is still not numeric makes CType throw.
        gPara基本(1).lngTo = CType(Replace(txt期間To.Text, "/", ""), Integer)

        '店舗
        If gintIni処理店舗 = 99999 Then
            ' A configured store of 99999 sets the store range to 0 through 99999. Any other value
            ' sets From and To to that store, so only that store matches.
            gPara基本(3).blnWhereFlag = True
            gPara基本(3).lngFrom = 0
            gPara基本(3).lngTo = 99999
        Else
            gPara基本(3).blnWhereFlag = True
            gPara基本(3).lngFrom = gintIni処理店舗
            gPara基本(3).lngTo = gintIni処理店舗
        End If

        ' The customer filter is applied only when the 顧客番号 field is enabled (mintFlag 1). An
        ' empty or non-numeric box then makes the Long conversion throw.
        If gudt項目Data(C_顧客番号).mintFlag = 1 Then
            '会員番号
            gPara基本(12).blnWhereFlag = True
            gPara基本(12).lngFrom = CType(txt顧客番号.Text, Long)
            gPara基本(12).lngTo = CType(txt顧客番号.Text, Long)
        End If


        '取得項目指定
        gPara取得M(2).blnGetFlag = True
        ' Each flag says whether that item index is requested from the M fetch. Index 1 is not set
        ' here in either array.
        gPara取得M(3).blnGetFlag = True
        gPara取得M(4).blnGetFlag = True
        gPara取得M(5).blnGetFlag = True
        gPara取得M(6).blnGetFlag = False
        gPara取得M(7).blnGetFlag = True
        gPara取得M(8).blnGetFlag = True
        gPara取得M(9).blnGetFlag = True
        gPara取得M(10).blnGetFlag = True
        gPara取得M(11).blnGetFlag = True
        gPara取得M(12).blnGetFlag = False
        gPara取得M(13).blnGetFlag = True
        gPara取得M(14).blnGetFlag = False
        gPara取得M(15).blnGetFlag = True
        gPara取得M(16).blnGetFlag = True
        gPara取得M(17).blnGetFlag = False
        gPara取得M(18).blnGetFlag = True
        gPara取得M(19).blnGetFlag = False
        gPara取得M(20).blnGetFlag = False
        gPara取得M(21).blnGetFlag = False
        gPara取得M(22).blnGetFlag = False
        gPara取得M(23).blnGetFlag = True
        gPara取得M(24).blnGetFlag = False
        gPara取得M(25).blnGetFlag = False
        gPara取得M(26).blnGetFlag = False
        gPara取得M(27).blnGetFlag = False
        gPara取得M(28).blnGetFlag = False
        gPara取得M(29).blnGetFlag = False
        gPara取得M(30).blnGetFlag = False
        gPara取得M(31).blnGetFlag = False
        gPara取得M(32).blnGetFlag = False
        gPara取得M(33).blnGetFlag = False
        gPara取得M(34).blnGetFlag = True
        gPara取得M(35).blnGetFlag = True
        gPara取得M(36).blnGetFlag = False
        gPara取得M(37).blnGetFlag = False
        gPara取得M(38).blnGetFlag = True
        gPara取得M(39).blnGetFlag = False
        gPara取得M(40).blnGetFlag = False
        gPara取得M(41).blnGetFlag = False
        gPara取得M(42).blnGetFlag = False
        gPara取得M(43).blnGetFlag = False
        gPara取得M(44).blnGetFlag = False
        gPara取得M(45).blnGetFlag = False
        gPara取得M(46).blnGetFlag = False
        gPara取得M(47).blnGetFlag = False
        gPara取得M(48).blnGetFlag = False
        gPara取得M(49).blnGetFlag = False
        gPara取得M(50).blnGetFlag = False
        gPara取得M(51).blnGetFlag = False
        gPara取得M(52).blnGetFlag = False
        gPara取得M(53).blnGetFlag = True
        gPara取得M(54).blnGetFlag = True
        gPara取得M(55).blnGetFlag = True
        gPara取得M(56).blnGetFlag = False
        gPara取得M(57).blnGetFlag = True
        gPara取得M(58).blnGetFlag = True
        gPara取得M(59).blnGetFlag = False
        gPara取得M(60).blnGetFlag = False
        ' The same kind of selection for the T fetch: items 2 to 11 and 14 to 18 are requested.
        gPara取得T(2).blnGetFlag = True
        gPara取得T(3).blnGetFlag = True
        gPara取得T(4).blnGetFlag = True
        gPara取得T(5).blnGetFlag = True
        gPara取得T(6).blnGetFlag = True
        gPara取得T(7).blnGetFlag = True
        gPara取得T(8).blnGetFlag = True
        gPara取得T(9).blnGetFlag = True
        gPara取得T(10).blnGetFlag = True
        gPara取得T(11).blnGetFlag = True
        gPara取得T(12).blnGetFlag = False
        gPara取得T(13).blnGetFlag = False
        gPara取得T(14).blnGetFlag = True
        gPara取得T(15).blnGetFlag = True
        gPara取得T(16).blnGetFlag = True
        gPara取得T(17).blnGetFlag = True
        gPara取得T(18).blnGetFlag = True
        gPara取得T(19).blnGetFlag = False
        gPara取得T(20).blnGetFlag = False
        gPara取得T(21).blnGetFlag = False
        gPara取得T(22).blnGetFlag = False
        gPara取得T(23).blnGetFlag = False
        gPara取得T(24).blnGetFlag = False
        gPara取得T(25).blnGetFlag = False
        gPara取得T(26).blnGetFlag = False
        gPara取得T(27).blnGetFlag = False
        gPara取得T(28).blnGetFlag = False
        gPara取得T(29).blnGetFlag = False
        gPara取得T(30).blnGetFlag = False
        gPara取得T(31).blnGetFlag = False
        gPara取得T(32).blnGetFlag = False
        gPara取得T(33).blnGetFlag = False
        gPara取得T(34).blnGetFlag = False
        gPara取得T(35).blnGetFlag = False
        gPara取得T(36).blnGetFlag = False
        gPara取得T(37).blnGetFlag = False
        gPara取得T(38).blnGetFlag = False
        gPara取得T(39).blnGetFlag = False
        gPara取得T(40).blnGetFlag = False
        gPara取得T(41).blnGetFlag = False
        gPara取得T(42).blnGetFlag = False
        gPara取得T(43).blnGetFlag = False
        gPara取得T(44).blnGetFlag = False
        gPara取得T(45).blnGetFlag = False
        gPara取得T(46).blnGetFlag = False
        gPara取得T(47).blnGetFlag = False
        gPara取得T(48).blnGetFlag = False
        gPara取得T(49).blnGetFlag = False
        gPara取得T(50).blnGetFlag = False
        gPara取得T(51).blnGetFlag = False
        gPara取得T(52).blnGetFlag = False
        gPara取得T(53).blnGetFlag = False
        gPara取得T(54).blnGetFlag = False
        gPara取得T(55).blnGetFlag = False
        gPara取得T(56).blnGetFlag = False
        gPara取得T(57).blnGetFlag = False
        gPara取得T(58).blnGetFlag = False
        gPara取得T(59).blnGetFlag = False
        gPara取得T(60).blnGetFlag = False

        frmFrmモニタ.gPara基本 = gPara基本
        frmFrmモニタ.gPara取得M = gPara取得M
        frmFrmモニタ.gPara取得T = gPara取得T


        ' Setting gblnChk_Cancel before the modal dialog makes both period LostFocus handlers skip
        ' their checks while focus moves away.
        gblnChk_Cancel = True

        ' Blocks until the monitor form closes. gintRowCoM and gintRowCoT then give the number of
        ' rows to read from gdtbOutTableM and gdtbOutTableT.
        frmFrmモニタ.ShowDialog()


        '----------------
        'データ取得処理
        '----------------
        If frmFrmモニタ.gintRowCoM + frmFrmモニタ.gintRowCoT <= 0 Then

            ' With no rows in either table, function keys 5 to 8 and 10 are disabled and a
            ' confirmation message is shown.
            gFkey(5) = False
            gFkey(6) = False
            gFkey(7) = False
            gFkey(8) = False
            gFkey(10) = False


            CntFP.cntsubFP_Disp(1)

            gobjCommDB.FncGET_MSG(15, 0)
            gblnChk_Cancel = True
            MsgBox(gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "確認")
        Else
            ' The history table is rebuilt from scratch on every call, so earlier results never
            ' mix in.
            gdtb売上履歴.Clear()
            '実売上明細
            For intRow = 0 To frmFrmモニタ.gintRowCoM - 1
                ' Each M row becomes a TYPE 1 history row, copied field by field.
                drwDataRow = gdtb売上履歴.NewRow

                drwDataRow!S_DATE = frmFrmモニタ.gdtbOutTableM.Rows(intRow)!S_DATE
                drwDataRow!TENPO = frmFrmモニタ.gdtbOutTableM.Rows(intRow)!TENPO
                drwDataRow!TANTO = frmFrmモニタ.gdtbOutTableM.Rows(intRow)!TANTO
                ' KUBN 1 is shown as 売上, 2 as 返品, and any other value as "？". The T rows use the
                ' same mapping.
                Select Case CType(frmFrmモニタ.gdtbOutTableM.Rows(intRow)!KUBN, Integer)
                    Case 1
                        drwDataRow!KUBN = "売上"
                    Case 2
                        drwDataRow!KUBN = "返品"
                    Case Else
                        drwDataRow!KUBN = "？"
                End Select
                drwDataRow!REGNO = frmFrmモニタ.gdtbOutTableM.Rows(intRow)!REGNO
                drwDataRow!DENP = frmFrmモニタ.gdtbOutTableM.Rows(intRow)!DENP
                drwDataRow!GYO = frmFrmモニタ.gdtbOutTableM.Rows(intRow)!GYO
                drwDataRow!JAN = frmFrmモニタ.gdtbOutTableM.Rows(intRow)!JAN
                ' JAN 0 means a department line, so its name comes from the department master by
                ' BUMON. Any other code is looked up as a product in its store, else in store 0.
                If CLng(drwDataRow!JAN) = 0 Then
                    gobjBumon.mintKaisya = gintIni会社
                    gobjBumon.mintCd = CType(frmFrmモニタ.gdtbOutTableM.Rows(intRow)!BUMON, Integer)
                    gobjBumon.fncBumon_Check()
                    drwDataRow!NAME = gobjBumon.mstrBumon_Name
                Else
                    drwDataRow!NAME = FncJAN_NM_GET(CInt(drwDataRow!TENPO), CLng(drwDataRow!JAN))
                End If
                drwDataRow!KOSU = frmFrmモニタ.gdtbOutTableM.Rows(intRow)!KOSU
                ' The source columns URKEIS and NEBKS fill the history columns URKEI and NEBK.
                drwDataRow!URKEI = frmFrmモニタ.gdtbOutTableM.Rows(intRow)!URKEIS
                drwDataRow!NEBK = frmFrmモニタ.gdtbOutTableM.Rows(intRow)!NEBKS
                drwDataRow!TYPE = 1
                gdtb売上履歴.Rows.Add(drwDataRow)
            Next intRow


            '実売上以外
            For intRow = 0 To frmFrmモニタ.gintRowCoT - 1
                ' A T row is kept only when its DKUBN is found in gdtbDKubn; unknown codes are
                ' dropped without notice. Rows.Find searches by primary key, so gdtbDKubn needs
                ' one.
                intDKubn = CInt(frmFrmモニタ.gdtbOutTableT.Rows(intRow)!DKUBN)
                objFind(0) = intDKubn
                drwDKubn = gdtbDKubn.Rows.Find(objFind)
                If drwDKubn Is Nothing Then
                Else

                    drwDataRow = gdtb売上履歴.NewRow

                    drwDataRow!S_DATE = frmFrmモニタ.gdtbOutTableT.Rows(intRow)!S_DATE
                    drwDataRow!TENPO = frmFrmモニタ.gdtbOutTableT.Rows(intRow)!TENPO
                    drwDataRow!TANTO = frmFrmモニタ.gdtbOutTableT.Rows(intRow)!TANTO
                    Select Case CType(frmFrmモニタ.gdtbOutTableT.Rows(intRow)!KUBN, Integer)
                        Case 1
                            drwDataRow!KUBN = "売上"
                        Case 2
                            drwDataRow!KUBN = "返品"
                        Case Else
                            drwDataRow!KUBN = "？"
                    End Select
                    drwDataRow!REGNO = frmFrmモニタ.gdtbOutTableT.Rows(intRow)!REGNO
                    drwDataRow!DENP = frmFrmモニタ.gdtbOutTableT.Rows(intRow)!DENP
                    drwDataRow!GYO = frmFrmモニタ.gdtbOutTableT.Rows(intRow)!GYO
                    ' This fixed JAN value marks non-sales rows. The colouring loop below matches
                    ' the same value, so both must change together. NEBK is left unset on these
                    ' rows.
                    drwDataRow!JAN = 99999999999999
                    drwDataRow!NAME = drwDKubn("NM").ToString.TrimEnd
                    ' For DKUBN 2 the name gets two lookups appended, from DATA3 with code 1 and
                    ' DATA4 with code 22. For example, NM "A" with lookups "B" and "C" gives "A
                    ' (B:C)".
                    If intDKubn = 2 Then
                        drwDataRow!NAME = CStr(drwDataRow!NAME) & " (" & FncSname_Nm_Get1(1, CInt(frmFrmモニタ.gdtbOutTableT.Rows(intRow)!DATA3)).Trim
                        drwDataRow!NAME = CStr(drwDataRow!NAME) & ":" & FncSname_Nm_Get1(22, CInt(frmFrmモニタ.gdtbOutTableT.Rows(intRow)!DATA4)).Trim & ")"
                    End If
                    ' These rows have no quantity, and their amount comes from DATA1.
                    drwDataRow!KOSU = 0
                    drwDataRow!URKEI = frmFrmモニタ.gdtbOutTableT.Rows(intRow)!DATA1

                    drwDataRow!TYPE = 2

                    gdtb売上履歴.Rows.Add(drwDataRow)

                End If
            Next intRow

            '並び替え
            strSort = "S_DATE desc , TENPO, TANTO, KUBN, REGNO, DENP, TYPE , GYO, JAN"
            dvwView = gdtb売上履歴.DefaultView
            ' Setting DefaultView.Sort does not reorder the table itself. The rows are therefore
            ' imported in view order into a schema-only clone, and that clone replaces the table.
            dtbSort = gdtb売上履歴.Clone
            dvwView.Sort = strSort

            For Each drvRow In dvwView
                dtbSort.ImportRow(drvRow.Row)
            Next drvRow

            ' The sort is set on the old table's view. Replacing the reference means the grid
            ' binds to the sorted copy, whose own view is unsorted.
            gdtb売上履歴.Clear()
            gdtb売上履歴 = dtbSort


            dgv履歴.Columns.Clear()

            With frmFrmモニタ
                ' Columns are narrowed by 3.5% when the total row count is above 21. For
                ' example, a configured width of 120 becomes CInt(120 * 0.965) = 116.
                If .gintRowCoM + .gintRowCoT <= 21 Then
                    dblZoom = 1
                Else
                    dblZoom = 0.965
                End If
            End With


            ' intCol is passed ByRef and advances once per field that adds a column.
            intCol = 0
            ' The fields are added in order 01 to 15. Disabled fields are skipped, so the visible
            ' columns close up with no gaps.
            sub項目追加(intCol, C_Field01, dblZoom)
            sub項目追加(intCol, C_Field02, dblZoom)
            sub項目追加(intCol, C_Field03, dblZoom)
            sub項目追加(intCol, C_Field04, dblZoom)
            sub項目追加(intCol, C_Field05, dblZoom)
            sub項目追加(intCol, C_Field06, dblZoom)
            sub項目追加(intCol, C_Field07, dblZoom)
            sub項目追加(intCol, C_Field08, dblZoom)
            sub項目追加(intCol, C_Field09, dblZoom)
            sub項目追加(intCol, C_Field10, dblZoom)
            sub項目追加(intCol, C_Field11, dblZoom)
            sub項目追加(intCol, C_Field12, dblZoom)
            sub項目追加(intCol, C_Field13, dblZoom)
            sub項目追加(intCol, C_Field14, dblZoom)
            sub項目追加(intCol, C_Field15, dblZoom)
            dgv履歴.ColumnHeadersHeight = 27


            ' Binding happens after the columns are defined, so each column shows the data of its
            ' DataPropertyName.
            dgv履歴.DataSource = gdtb売上履歴
            '金額区分の見直し
            For intIdx = 0 To dgv履歴.RowCount - 1
                If CLng(dgv履歴.Rows(intIdx).Cells("商品コード").Value) = 99999999999999 Then
                    For intCol = 0 To dgv履歴.ColumnCount - 1
                        dgv履歴.Rows(intIdx).Cells(intCol).Style.BackColor = Color.LightCyan
                    Next
                End If
            Next intIdx
            dgv履歴.Refresh()

            ' Function keys 5 to 7 are enabled, and key 8 only when gintMeisai_Disp is 1.
            gblnChk_Cancel = True
            dgv履歴.Focus()
            gFkey(5) = True
            gFkey(6) = True
            gFkey(7) = True
            If gintMeisai_Disp = 1 Then
                gFkey(8) = True
            End If

            CntFP.cntsubFP_Disp(1)

        End If

        ' This drops only the local reference; gFrmモニタ still holds the form.
        frmFrmモニタ = Nothing

        ' The status line is cleared at the end, whether or not rows were found.
        CntFP.mcntFPstrMsg = ""
        CntFP.cntsubFP_Disp(5)
        CntFP.Refresh()
    End Sub

    '---------------------------------------------------------------------
    'プロシージャ名     :項目追加
    '機能説明           :
    '   
    'パラメータ         :
    '   
    '戻り値             :
    '   
    '備考               :
    '---------------------------------------------------------------------
    Private Sub sub項目追加(ByRef intCol As Integer, ByVal intFieldNumber As Integer, ByVal dblZoom As Double)
        ' A new column object is made on each call but is inserted only when the field is enabled.
        Dim dgv追加 As New Windows.Forms.DataGridViewTextBoxColumn

        ' A disabled field adds no column and leaves the caller's position where it is.
        If gudt項目Data(intFieldNumber).mintFlag = 1 Then

            With gudt項目Data(intFieldNumber)
                ' mstrName gives both the column name and the header text. mstrNoteContents binds
                ' the column to a column of gdtb売上履歴 with that name.
                dgv追加.Name = .mstrName.Trim
                dgv追加.DataPropertyName = .mstrNoteContents.Trim
                dgv追加.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                dgv追加.HeaderCell.Style.BackColor = gColDgvﾗﾍﾞﾙ背景色
                ' A mintPosY of 0 hides the column, but it still takes a position in the grid.
                If .mintPosY = 0 Then
                    dgv追加.Visible = False
                Else
                    dgv追加.Visible = True
                End If
                ' Only mintOrder 1 lets the user sort by clicking the header.
                If .mintOrder = 1 Then
                    dgv追加.SortMode = DataGridViewColumnSortMode.Automatic
                Else
                    dgv追加.SortMode = DataGridViewColumnSortMode.NotSortable
                End If
                ' The width is mintIndex scaled by the zoom and rounded by CInt.
                dgv追加.Width = CInt(.mintIndex * dblZoom)

                ' mintTabStop 0 aligns cells right, 1 aligns them left, and any other value
                ' centres them.
                If .mintTabStop = 0 Then
                    dgv追加.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                ElseIf .mintTabStop = 1 Then
                    dgv追加.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                Else
                    dgv追加.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                End If

                ' mintHome picks the display format. For example, 3 shows 12345678 as 1234/56/78,
                ' while 2 and 4 add thousands separators. Values above 4 keep the default format.
                If .mintHome = 0 Then
                    dgv追加.DefaultCellStyle.Format = Nothing
                ElseIf .mintHome = 1 Then
                    dgv追加.DefaultCellStyle.Format = "#0"
                ElseIf .mintHome = 2 Then
                    dgv追加.DefaultCellStyle.Format = "#,##0"
                ElseIf .mintHome = 3 Then
                    dgv追加.DefaultCellStyle.Format = "0000/00/00"
                ElseIf .mintHome = 4 Then
                    dgv追加.DefaultCellStyle.Format = "#,###"
                End If

                dgv追加.HeaderText = .mstrName.Trim
                ' intCol equals the number of columns inserted so far, so each insert in effect
                ' appends the column.
                dgv履歴.Columns.Insert(intCol, dgv追加)
                ' Clearing the local variable does not remove the column; the grid keeps it.
                dgv追加 = Nothing
            End With

            intCol = intCol + 1
        End If

    End Sub

    ''' <summary>
    ''' Double-clicking the From box runs the shared subタグ処理.
    ''' </summary>
    Private Sub txt期間From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt期間From.DoubleClick
        Call subタグ処理()
    End Sub

    Private Sub txt期間From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt期間From.LostFocus
        ' Checks are skipped while gblnChk_Cancel is set or this box reports an error. An empty
        ' box is given the initial From value and flagged with gblnERR_On.
        gblnERR_On = False
        gconCONTROL = Me.ActiveControl

        If gblnChk_Cancel = True Or txt期間From.NnsErrValue = True Then
        Else
            If txt期間From.Text = Nothing Then
                txt期間From.Text = CType(gudt項目Data(C_期間).mlngInitFrom, String)
                gblnERR_On = True
            End If
            ' gblnFromTo is set by Enter in KeyDown. It is cleared on every LostFocus, so the copy
            ' into the To box happens only once per Enter.
            If gblnFromTo Then
                txt期間To.Text = txt期間From.Text
            End If
        End If
        gblnFromTo = False
        ' This box's error state is passed on, so the next box's LostFocus skips its checks while
        ' this one is in error.
        gblnChk_Cancel = Me.txt期間From.NnsErrValue

    End Sub

    Private Sub txt期間To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt期間To.DoubleClick
        Call subタグ処理()

    End Sub

    Private Sub txt期間To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt期間To.LostFocus
        gblnERR_On = False
        gconCONTROL = Me.ActiveControl

        If gblnChk_Cancel = True Or txt期間To.NnsErrValue = True Then
        Else

            ' An empty To box is given the initial To value, and focus is returned to it.
            If txt期間To.Text = Nothing Then
                txt期間To.Text = CType(gudt項目Data(C_期間).mlngInitTo, String)
                txt期間To.Focus()
                gblnERR_On = True
            End If
            ' If From is after To, the range message is shown, focus returns to To and gblnERR_On
            ' is set. Otherwise the message is cleared. Non-numeric text in either box makes CType
            ' throw.
            If CType(Replace(txt期間From.Text, "/", ""), Integer) > CType(Replace(txt期間To.Text, "/", ""), Integer) Then
                With gobjCommDB
                    If .FncGET_MSG(16, 16) = True Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    CntFP.cntsubFP_Disp(5)

                    txt期間To.Focus()
                    gblnERR_On = True
                End With
            Else
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
                gblnERR_On = False
            End If
        End If

        gblnChk_Cancel = Me.txt期間To.NnsErrValue

    End Sub

    Private Sub txt期間From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt期間From.KeyDown
        ' This only applies when copying is enabled for the period field. Val reads digits up to
        ' the first slash, so Enter arms the copy whenever the From text starts with a non-zero
        ' number.
        If gudt項目Data(C_期間).mintCopyFlag = 1 Then
            If e.KeyCode = Keys.Enter Then
                If txt期間From.Text = Nothing Then
                    Exit Sub
                End If
                If Val(txt期間From.Text) <> 0 Then
                    gblnFromTo = True
                End If
            End If
        End If
    End Sub

    Private Sub lbl期間_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl期間.MouseClick
        ' A label click runs subタグ処理 unless mintToTxtFlag is 1.
        If gudt項目Data(C_期間).mintToTxtFlag <> 1 Then
            Call subタグ処理()
        End If
    End Sub

 
    ''' <summary>
    ''' Clicking the From combo also runs subタグ処理.
    ''' </summary>
    Private Sub cbo期間From_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo期間From.Click
        Call subタグ処理()
    End Sub

 
End Class
