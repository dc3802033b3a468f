' Prints a paged sales-detail listing from the shared table gdtb売上履歴 with ActiveReports in unbound
' mode. The constructor loads the layout and binds section and control fields by position.
' DataInitialize then fills the header captions, registers the unbound fields and sets the header
' values. The engine calls FetchData once per row: it copies and formats the row at cursor mintI
' and looks up store and staff names. Detail_Format runs for each placed row to add a bookmark,
' alternate the shading and force a page break after 34 rows. The row count, customer, captions
' and lookup tables all come from globals that must be filled before the report is built and run.
Option Explicit On


Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

''' <summary>
''' All paging and row state lives in per-instance counters, so each print run needs a new instance
''' of this report.
''' </summary>
Public Class Rpt売上明細
    Inherits ActiveReport

    ''' <summary>
    ''' Index of the next row FetchData reads from gdtb売上履歴. It starts at 0 and DataInitialize does
    ''' not reset it, so one instance walks the table only once.
    ''' </summary>
    Dim mintI As Integer
    ''' <summary>
    ''' Shading counter used only by Detail_Format. Starting at 1 makes the first row unshaded and
    ''' the second one grey.
    ''' </summary>
    Dim mintシマ行 As Integer = 1
    ''' <summary>
    ''' Count of rows placed on the current page. DataInitialize sets it to 0, and Detail_Format
    ''' sets it back to 1 when it starts a new page.
    ''' </summary>
    Dim mintGyo As Integer
    Dim mintDataMax As Integer
    ''' <summary>
    ''' The row count is read once, when the instance is constructed, so gdtb売上履歴 must already be
    ''' loaded; rows added later are not printed.
    ''' </summary>
    Dim mintDitailMax As Integer = gdtb売上履歴.Rows.Count
    Dim mintMaxPage As Integer
    Dim mintPage As Integer
    Dim mbln1LinePrint As Boolean

    Public Sub New()
        MyBase.New()
        InitializeReport()
    End Sub

    Public Sub InitializeReport()
        ' Loads the section and control layout from the embedded resource with this name; every
        ' binding below depends on what that layout holds.
        LoadLayout(Me.GetType(), "MT1005.Rpt売上明細.rpx")

        ' Sections are found by name, but the controls below are taken by their index within each
        ' section. Reordering controls in the layout would pair fields with the wrong controls or
        ' make a CType fail.
        Me.PageHeader = CType(Sections.Item("PageHeader"), PageHeader)
        Me.Detail = CType(Sections.Item("Detail"), Detail)
        Me.PageFooter = CType(Sections.Item("PageFooter"), PageFooter)
        Me.txtHead = CType(PageHeader.Controls(0), TextBox)
        Me.lblDATE = CType(PageHeader.Controls(1), Label)
        Me.Label1 = CType(PageHeader.Controls(2), Label)
        Me.Label3 = CType(PageHeader.Controls(3), Label)
        Me.Label4 = CType(PageHeader.Controls(4), Label)
        Me.txtPGMID = CType(PageHeader.Controls(5), TextBox)
        Me.txtVer = CType(PageHeader.Controls(6), TextBox)
        Me.txtSEQ = CType(PageHeader.Controls(7), TextBox)
        Me.txtPage = CType(PageHeader.Controls(8), TextBox)
        Me.txtTotalPage = CType(PageHeader.Controls(9), TextBox)
        Me.Label5 = CType(PageHeader.Controls(10), Label)
        Me.Label6 = CType(PageHeader.Controls(11), Label)
        Me.Label19 = CType(PageHeader.Controls(12), Label)
        Me.lblKYAKUCD = CType(PageHeader.Controls(13), Label)
        Me.lblKYAKUNM = CType(PageHeader.Controls(14), Label)
        Me.lbl1 = CType(PageHeader.Controls(15), Label)
        Me.lbl2 = CType(PageHeader.Controls(16), Label)
        Me.lbl3 = CType(PageHeader.Controls(17), Label)
        Me.lbl4 = CType(PageHeader.Controls(18), Label)
        Me.lbl5 = CType(PageHeader.Controls(19), Label)
        Me.lbl6 = CType(PageHeader.Controls(20), Label)
        Me.lbl1Kara = CType(PageHeader.Controls(21), Label)
        Me.lbl2Kara = CType(PageHeader.Controls(22), Label)
        Me.lbl4Kara = CType(PageHeader.Controls(23), Label)
        Me.lbl3Kara = CType(PageHeader.Controls(24), Label)
        Me.lbl1From = CType(PageHeader.Controls(25), Label)
        Me.lbl1To = CType(PageHeader.Controls(26), Label)
        Me.lbl2From = CType(PageHeader.Controls(27), Label)
        Me.lbl2To = CType(PageHeader.Controls(28), Label)
        Me.lbl3From = CType(PageHeader.Controls(29), Label)
        Me.lbl4From = CType(PageHeader.Controls(30), Label)
        Me.lbl3To = CType(PageHeader.Controls(31), Label)
        Me.lbl4To = CType(PageHeader.Controls(32), Label)
        Me.lbl5Kara = CType(PageHeader.Controls(33), Label)
        Me.lbl6Kara = CType(PageHeader.Controls(34), Label)
        Me.lbl5From = CType(PageHeader.Controls(35), Label)
        Me.lbl6From = CType(PageHeader.Controls(36), Label)
        Me.lbl5To = CType(PageHeader.Controls(37), Label)
        Me.lbl6To = CType(PageHeader.Controls(38), Label)
        Me.lbl7 = CType(PageHeader.Controls(39), Label)
        Me.lbl8 = CType(PageHeader.Controls(40), Label)
        Me.lbl7Kara = CType(PageHeader.Controls(41), Label)
        Me.lbl8Kara = CType(PageHeader.Controls(42), Label)
        Me.lbl7From = CType(PageHeader.Controls(43), Label)
        Me.lbl8From = CType(PageHeader.Controls(44), Label)
        Me.lbl7To = CType(PageHeader.Controls(45), Label)
        Me.lbl8To = CType(PageHeader.Controls(46), Label)
        Me.lbl9 = CType(PageHeader.Controls(47), Label)
        Me.lbl10 = CType(PageHeader.Controls(48), Label)
        Me.lbl9Kara = CType(PageHeader.Controls(49), Label)
        Me.lbl9From = CType(PageHeader.Controls(50), Label)
        Me.lbl10From = CType(PageHeader.Controls(51), Label)
        Me.lbl9To = CType(PageHeader.Controls(52), Label)
        Me.lbl10To = CType(PageHeader.Controls(53), Label)
        Me.lbl10Kara = CType(PageHeader.Controls(54), Label)
        Me.lbl11 = CType(PageHeader.Controls(55), Label)
        Me.lbl12 = CType(PageHeader.Controls(56), Label)
        Me.lblS_DATE = CType(PageHeader.Controls(57), Label)
        Me.lblTENPO = CType(PageHeader.Controls(58), Label)
        Me.lblTANTO = CType(PageHeader.Controls(59), Label)
        Me.lblKUBN = CType(PageHeader.Controls(60), Label)
        Me.lblREGNO = CType(PageHeader.Controls(61), Label)
        Me.lblDENP = CType(PageHeader.Controls(62), Label)
        Me.lblGYO = CType(PageHeader.Controls(63), Label)
        Me.lblJAN = CType(PageHeader.Controls(64), Label)
        Me.lblNAME = CType(PageHeader.Controls(65), Label)
        Me.lblKOSU = CType(PageHeader.Controls(66), Label)
        Me.lblURKEI = CType(PageHeader.Controls(67), Label)
        Me.Line = CType(PageHeader.Controls(68), Line)
        Me.Line1 = CType(PageHeader.Controls(69), Line)
        ' Detail controls 0 to 12 hold one sales row. TENPONM and TANTONM come last in the index
        ' order even though they hold looked-up names.
        Me.txtS_DATE = CType(Detail.Controls(0), TextBox)
        Me.txtTENPO = CType(Detail.Controls(1), TextBox)
        Me.txtTANTO = CType(Detail.Controls(2), TextBox)
        Me.txtKUBN = CType(Detail.Controls(3), TextBox)
        Me.txtREGNO = CType(Detail.Controls(4), TextBox)
        Me.txtDENP = CType(Detail.Controls(5), TextBox)
        Me.txtGYO = CType(Detail.Controls(6), TextBox)
        Me.txtJAN = CType(Detail.Controls(7), TextBox)
        Me.txtNAME = CType(Detail.Controls(8), TextBox)
        Me.txtKOSU = CType(Detail.Controls(9), TextBox)
        Me.txtURKEI = CType(Detail.Controls(10), TextBox)
        Me.txtTENPONM = CType(Detail.Controls(11), TextBox)
        Me.txtTANTONM = CType(Detail.Controls(12), TextBox)


    End Sub

    ''' <summary>
    ''' WithEvents lets the Handles clauses on Detail.Format and PageFooter.Format attach once
    ''' InitializeReport assigns these sections.
    ''' </summary>
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader = Nothing
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail = Nothing
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter = Nothing
    Private txtHead As DataDynamics.ActiveReports.TextBox
    Private lblDATE As DataDynamics.ActiveReports.Label
    Private Label1 As DataDynamics.ActiveReports.Label
    Private Label3 As DataDynamics.ActiveReports.Label
    Private Label4 As DataDynamics.ActiveReports.Label
    Private txtPGMID As DataDynamics.ActiveReports.TextBox
    Private txtVer As DataDynamics.ActiveReports.TextBox
    Private txtSEQ As DataDynamics.ActiveReports.TextBox
    Private txtPage As DataDynamics.ActiveReports.TextBox
    Private txtTotalPage As DataDynamics.ActiveReports.TextBox
    Private Label5 As DataDynamics.ActiveReports.Label
    Private Label6 As DataDynamics.ActiveReports.Label
    Private Label19 As DataDynamics.ActiveReports.Label
    Private lblKYAKUCD As DataDynamics.ActiveReports.Label
    Private lblKYAKUNM As DataDynamics.ActiveReports.Label
    Private lbl1 As DataDynamics.ActiveReports.Label
    Private lbl2 As DataDynamics.ActiveReports.Label
    Private lbl3 As DataDynamics.ActiveReports.Label
    Private lbl4 As DataDynamics.ActiveReports.Label
    Private lbl5 As DataDynamics.ActiveReports.Label
    Private lbl6 As DataDynamics.ActiveReports.Label
    Private lbl1Kara As DataDynamics.ActiveReports.Label
    Private lbl2Kara As DataDynamics.ActiveReports.Label
    Private lbl4Kara As DataDynamics.ActiveReports.Label
    Private lbl3Kara As DataDynamics.ActiveReports.Label
    Private lbl1From As DataDynamics.ActiveReports.Label
    Private lbl1To As DataDynamics.ActiveReports.Label
    Private lbl2From As DataDynamics.ActiveReports.Label
    Private lbl2To As DataDynamics.ActiveReports.Label
    Private lbl3From As DataDynamics.ActiveReports.Label
    Private lbl4From As DataDynamics.ActiveReports.Label
    Private lbl3To As DataDynamics.ActiveReports.Label
    Private lbl4To As DataDynamics.ActiveReports.Label
    Private lbl5Kara As DataDynamics.ActiveReports.Label
    Private lbl6Kara As DataDynamics.ActiveReports.Label
    Private lbl5From As DataDynamics.ActiveReports.Label
    Private lbl6From As DataDynamics.ActiveReports.Label
    Private lbl5To As DataDynamics.ActiveReports.Label
    Private lbl6To As DataDynamics.ActiveReports.Label
    Private lbl7 As DataDynamics.ActiveReports.Label
    Private lbl8 As DataDynamics.ActiveReports.Label
    Private lbl7Kara As DataDynamics.ActiveReports.Label
    Private lbl8Kara As DataDynamics.ActiveReports.Label
    Private lbl7From As DataDynamics.ActiveReports.Label
    Private lbl8From As DataDynamics.ActiveReports.Label
    Private lbl7To As DataDynamics.ActiveReports.Label
    Private lbl8To As DataDynamics.ActiveReports.Label
    Private lbl9 As DataDynamics.ActiveReports.Label
    Private lbl10 As DataDynamics.ActiveReports.Label
    Private lbl9Kara As DataDynamics.ActiveReports.Label
    Private lbl9From As DataDynamics.ActiveReports.Label
    Private lbl10From As DataDynamics.ActiveReports.Label
    Private lbl9To As DataDynamics.ActiveReports.Label
    Private lbl10To As DataDynamics.ActiveReports.Label
    Private lbl10Kara As DataDynamics.ActiveReports.Label
    Private lbl11 As DataDynamics.ActiveReports.Label
    Private lbl12 As DataDynamics.ActiveReports.Label
    Private lblS_DATE As DataDynamics.ActiveReports.Label
    Private lblTENPO As DataDynamics.ActiveReports.Label
    Private lblTANTO As DataDynamics.ActiveReports.Label
    Private lblKUBN As DataDynamics.ActiveReports.Label
    Private lblREGNO As DataDynamics.ActiveReports.Label
    Private lblDENP As DataDynamics.ActiveReports.Label
    Private lblGYO As DataDynamics.ActiveReports.Label
    Private lblJAN As DataDynamics.ActiveReports.Label
    Private lblNAME As DataDynamics.ActiveReports.Label
    Private lblKOSU As DataDynamics.ActiveReports.Label
    Private lblURKEI As DataDynamics.ActiveReports.Label
    Private Line As DataDynamics.ActiveReports.Line
    Private Line1 As DataDynamics.ActiveReports.Line
    Private txtS_DATE As DataDynamics.ActiveReports.TextBox
    Private txtTENPO As DataDynamics.ActiveReports.TextBox
    Private txtTANTO As DataDynamics.ActiveReports.TextBox
    Private txtKUBN As DataDynamics.ActiveReports.TextBox
    Private txtREGNO As DataDynamics.ActiveReports.TextBox
    Private txtDENP As DataDynamics.ActiveReports.TextBox
    Private txtGYO As DataDynamics.ActiveReports.TextBox
    Private txtJAN As DataDynamics.ActiveReports.TextBox
    Private txtNAME As DataDynamics.ActiveReports.TextBox
    Private txtKOSU As DataDynamics.ActiveReports.TextBox
    Private txtURKEI As DataDynamics.ActiveReports.TextBox
    Private txtTENPONM As DataDynamics.ActiveReports.TextBox
    Private txtTANTONM As DataDynamics.ActiveReports.TextBox

    ''' <summary>
    ''' Runs once before any FetchData call and prepares everything that is the same on every page.
    ''' </summary>
    Private Sub Rpt売上明細_DataInitialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DataInitialize

        ' Sets only control text and visibility, so it does not depend on the fields registered
        ' below.
        Call subヘッダー項目設定処理()

        ' Unbound fields: FetchData writes the per-row ones, and the header ones are set once
        ' below.
        Me.Fields.Add("PGMID")
        Me.Fields.Add("VER")
        Me.Fields.Add("SEQ")
        Me.Fields.Add("DATE")
        Me.Fields.Add("KYAKUCD")
        Me.Fields.Add("KYAKUNM")
        Me.Fields.Add("S_DATE")
        Me.Fields.Add("TENPO")
        Me.Fields.Add("TENPONM")
        Me.Fields.Add("TANTO")
        Me.Fields.Add("TANTONM")
        Me.Fields.Add("KUBN")
        Me.Fields.Add("REGNO")
        Me.Fields.Add("DENP")
        Me.Fields.Add("GYO")
        Me.Fields.Add("JAN")
        Me.Fields.Add("NAME")
        Me.Fields.Add("KOSU")
        Me.Fields.Add("URKEI")

        mintPage = 0
        mintGyo = 0
        mbln1LinePrint = True

        Me.Fields("PGMID").Value = gstrPGMID
        Me.Fields("VER").Value = gstrVER
        ' A format of "#######0" gives a plain integer with no digit grouping and at least one
        ' digit, so 0 prints as "0".
        Me.Fields("SEQ").Value = Format(gobjCommDB.mintPrintSEQ_999, "#######0")
        ' The Japanese text in the pattern is copied literally, and only the year, month, day,
        ' hour and minute parts are replaced with the current time.
        Me.Fields("DATE").Value = Format(Now, "印字日時 : yyyy年MM月dd日 HH:mm")

        'タイトル
        Me.Fields("KYAKUCD").Value = Format(glngKyaku, "#0")
        Me.Fields("KYAKUNM").Value = Trim(gstrKyakuNm)


        'プログレスバー最大値セット
        gcntFP.mcntFPintPbar(0) = mintDitailMax - 1


    End Sub
    ''' <summary>
    ''' The engine calls this repeatedly until EOF is set to True. Each call fills the fields for
    ''' one row and advances mintI.
    ''' </summary>
    Private Sub Rpt売上明細_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData


        Dim keys(0) As Object
        Dim foundRow As DataRow

        ' With 3 rows, indexes 0, 1 and 2 are printed, and on the fourth call mintI = 3 > 2 ends
        ' the report. With 0 rows the first call ends it.
        If mintI > mintDitailMax - 1 Then
            eArgs.EOF = True
            Exit Sub
        End If

        Dim drwRow As DataRow = gdtb売上履歴.Rows(mintI)

        ' Progress is shown for every print type except 1, and the current row index is passed as
        ' the bar position.
        If gintPrintType <> 1 Then

            gcntFP.mcntFPintPbar(1) = mintI
            gcntFP.cntsubFP_Disp(6)

        End If

        ' The numeric date is split by the mask into a 4-digit, 2-digit and 2-digit group with
        ' literal slashes. A value with fewer digits is zero-padded on the left.
        Me.Fields("S_DATE").Value = Format(drwRow.Item("S_DATE"), "0000/00/00")
        Me.Fields("TENPO").Value = Format(drwRow.Item("TENPO"), "#0")
        '店舗名の追加
        keys(0) = CInt(drwRow("TENPO"))
        foundRow = gdtbTenpo.Rows.Find(keys)
        If foundRow Is Nothing Then
            ' A store code with no match prints a blank name rather than stopping the report.
            Me.Fields("TENPONM").Value = Nothing
        Else
            Me.Fields("TENPONM").Value = foundRow("NM").ToString()
        End If


        Me.Fields("TANTO").Value = Format(drwRow.Item("TANTO"), "#0")
        ' The same single-element key array is reused for the staff lookup against gdtbTanto, with
        ' the same primary-key requirement.
        keys(0) = CInt(drwRow("TANTO"))
        foundRow = gdtbTanto.Rows.Find(keys)
        If foundRow Is Nothing Then
            Me.Fields("TANTONM").Value = Nothing
        Else
            Me.Fields("TANTONM").Value = foundRow("NM").ToString()
        End If


        ' The type code goes out as plain text with no numeric format, unlike the code columns
        ' around it.
        Me.Fields("KUBN").Value = drwRow.Item("KUBN").ToString()
        Me.Fields("REGNO").Value = Format(drwRow.Item("REGNO"), "#0")
        Me.Fields("DENP").Value = Format(drwRow.Item("DENP"), "#0")
        Me.Fields("GYO").Value = Format(drwRow.Item("GYO"), "#0")
        ' CLng needs JAN to be numeric and not null. Only this exact 14-digit value is blanked;
        ' any other value is printed as an integer.
        If CLng(drwRow.Item("JAN")) = 99999999999999 Then   '仕入値引などではJANに９が登録されるため、印字しないようにする
            Me.Fields("JAN").Value = Nothing
        Else
            Me.Fields("JAN").Value = Format(drwRow.Item("JAN"), "#0")
        End If
        Me.Fields("NAME").Value = drwRow.Item("NAME").ToString()
        ' Quantity and sales amount use thousands grouping, so 1234 prints as "1,234", and a
        ' negative value keeps its minus sign, as in "-1,234".
        Me.Fields("KOSU").Value = Format(drwRow.Item("KOSU"), "#,##0")
        Me.Fields("URKEI").Value = Format(drwRow.Item("URKEI"), "#,##0")

        ' The cursor advances only after every field is set, so the next call reads the following
        ' row.
        mintI += 1
        eArgs.EOF = False   ' Eof=False EOFまで印刷継続

    End Sub


    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format

    End Sub

    ''' <summary>
    ''' Runs for each detail row as it is placed on a page, after FetchData has supplied its field
    ''' values.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        'excel出力用　行ねん
        Me.Detail.AddBookmark("(取引日付:" & (txtS_DATE.Value).ToString() & ")")
        'add start ver2.2 '↓2が来たらループ
        'シマシマ表示
        ' The stripe counter is kept apart from the page line counter and never resets. Stripes
        ' therefore continue across page breaks instead of restarting on each page.
        If mintシマ行 Mod 2 = 0 Then
            ' Even counts get the grey background, so with the counter starting at 1 rows 2, 4, 6
            ' and so on are shaded.
            Me.Detail.BackColor = System.Drawing.Color.Gainsboro
        Else
            ' Odd rows clear the colour. BackColor stays on the section between rows, so without
            ' this every row after the first grey one would stay grey.
            Me.Detail.BackColor = Nothing
        End If
        
        mintシマ行 = mintシマ行 + 1
        'add end ver2.2 '↑2で来たフラグを戻す

        mintGyo += 1

        ' Allows 34 rows per page. On the 35th row the count becomes 35, is set back to 1 and that
        ' row starts page 2 as its first line.
        If mintGyo > 34 Then
            mintGyo = 1
            Me.Detail.NewPage = NewPage.Before
        Else
            ' NewPage also stays on the section, so it must be set back to None for every other
            ' row, or each row would start its own page.
            Me.Detail.NewPage = NewPage.None
        End If

    End Sub
    ''' <summary>
    ''' Fills the page-header title and column captions from globals and shows the customer labels.
    ''' DataInitialize calls it once per run.
    ''' </summary>
    Private Sub subヘッダー項目設定処理()

        Me.txtHead.Text = gHeaderTitle
        Me.Label19.Visible = True '顧客コード
        Me.lblKYAKUCD.Visible = True
        Me.lblKYAKUNM.Visible = True


        ' Captions come from element 1 of gudt帳票ヘッダー項目Data. Its eleven name fields fill the eleven
        ' column labels in order, so the array must hold that element before the report runs.
        Me.lblS_DATE.Text = gudt帳票ヘッダー項目Data(1).mstrHeaderNm1
        Me.lblTENPO.Text = gudt帳票ヘッダー項目Data(1).mstrHeaderNm2
        Me.lblTANTO.Text = gudt帳票ヘッダー項目Data(1).mstrHeaderNm3
        Me.lblKUBN.Text = gudt帳票ヘッダー項目Data(1).mstrHeaderNm4
        Me.lblREGNO.Text = gudt帳票ヘッダー項目Data(1).mstrHeaderNm5
        Me.lblDENP.Text = gudt帳票ヘッダー項目Data(1).mstrHeaderNm6
        Me.lblGYO.Text = gudt帳票ヘッダー項目Data(1).mstrHeaderNm7
        Me.lblJAN.Text = gudt帳票ヘッダー項目Data(1).mstrHeaderNm8
        Me.lblNAME.Text = gudt帳票ヘッダー項目Data(1).mstrHeaderNm9
        Me.lblKOSU.Text = gudt帳票ヘッダー項目Data(1).mstrHeaderNm10
        Me.lblURKEI.Text = gudt帳票ヘッダー項目Data(1).mstrHeaderNm11

    End Sub
End Class
