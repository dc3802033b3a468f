Imports MT1005

''' <summary>
''' Print (F6) and PDF (F7). The history is filled as sub履歴情報取得 fills it; the printer is the
''' CUPS queue PDF (cups-pdf), which writes each job to the printing user's PDF folder.
''' </summary>
<Collection("MainForm")>
Public Class PrintTests

    Private Shared ReadOnly mstrQueueDir As String = IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")

    ''' <summary>The loaded customer (as the lookup sets it) with intRows history lines.</summary>
    Private Shared Function StartWithHistory(ByVal intRows As Integer) As mFrmMT1005
        Dim frm = StartMain()
        glngKyaku = 2
        gstrKyakuNm = "山本 花子"
        For intRow = 1 To intRows
            gdtb売上履歴.Rows.Add(20261201, 2, 1, "売上", 1, 100 + intRow, 1, 4900000000000 + intRow, "商品" & intRow, 1, 1000 * intRow, 0, 1)
        Next
        ' sub履歴情報取得 ends with the focus on the grid, the cancel flag keeping the card box's check off.
        gblnChk_Cancel = True
        frm.dgv履歴.Focus()
        Return frm
    End Function

    Private Shared Function PdfText(ByVal strFile As String) As String
        Dim psi As New ProcessStartInfo("pdftotext", "-layout """ & strFile & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using prc = Process.Start(psi)
            Return prc.StandardOutput.ReadToEnd()
        End Using
    End Function

    ''' <summary>Runs the print form with type 3 (as F7 does once a file is chosen); the PDF's pages as text.</summary>
    Private Shared Function PdfPages() As String()
        Dim strFile = IO.Path.Combine(IO.Path.GetTempPath(), "MT1005_PrintTests.pdf")
        IO.File.Delete(strFile)
        gobjCommDB.mstrCSV_Write_File_Name = strFile
        gintPrintType = 3
        Call New mFrmRptPrint().ShowDialog()
        Return PdfText(strFile).Split(ChrW(12))
    End Function

    ''' <summary>
    ''' The queue's PDF (cups-pdf through Ghostscript) keeps some first-drawn glyphs only as bitmaps
    ''' that pdftotext cannot read, so the title, the pages and the last line are read back.
    ''' </summary>
    <Fact>
    Public Sub F6_PrintsTheLoadedCustomersHistoryToTheDefaultQueue()
        Dim frm = StartWithHistory(4)
        Dim dtmStart = Now.AddSeconds(-1)
        Try
            frm.CntFP.mcntFPintF_FUNC(6) = True
            PressKey(frm, 6)
            Dim strText As String = ""
            Dim sw = Stopwatch.StartNew()
            Do While Not strText.Contains(gHeaderTitle.Trim) AndAlso sw.Elapsed.TotalSeconds < 60
                Threading.Thread.Sleep(500)
                For Each strFile In IO.Directory.GetFiles(mstrQueueDir, "*.pdf")
                    If IO.File.GetLastWriteTime(strFile) >= dtmStart Then strText = PdfText(strFile)
                Next
            Loop
            Assert.Equal(2, strText.Split(ChrW(12)).Length)
            Assert.Contains(gHeaderTitle.Trim, strText)
            Assert.Matches("2026/12/01 +2 +駅前店 +1 +鈴木 一郎 +売上 +1 +104 +1 +4900000000004 +商品4 +1 +4,000", strText)
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>Type 3 writes every line and the customer; 34 lines a page, so line 35 opens page 2.</summary>
    <Fact>
    Public Sub PdfType_WritesTheChosenFile_34LinesAPage()
        Dim frm = StartWithHistory(35)
        Try
            Dim strPages = PdfPages()
            Assert.Equal(3, strPages.Length)
            Assert.Contains("山本 花子", strPages(0))
            Assert.Contains(gHeaderTitle.Trim, strPages(1))
            For intRow = 1 To 35
                Assert.Matches("2026/12/01 +2 +駅前店 +1 +鈴木 一郎 +売上 +1 +" & (100 + intRow) & " +1 +" & (4900000000000 + intRow) &
                               " +商品" & intRow & " +1 +" & Format(1000 * intRow, "#,##0"), strPages(If(intRow > 34, 1, 0)))
            Next
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PdfType_EmptyHistory_GivesOnePageWithTheHeaderOnly()
        Dim frm = StartWithHistory(0)
        Try
            Dim strPages = PdfPages()
            Assert.Equal(2, strPages.Length)
            Assert.Contains(gHeaderTitle.Trim, strPages(0))
            Assert.DoesNotContain("2026/12/01", strPages(0))
        Finally
            frm.Close()
        End Try
    End Sub

    ''' <summary>F7 shows the save dialog with its title; cancelling it shows message 21 and writes nothing.</summary>
    <Fact>
    Public Sub F7_CancelInTheSaveDialog_ShowsMessage21()
        Dim frm = StartWithHistory(1)
        Dim strTitle As String = Nothing
        Dim tmr As New Timer With {.Interval = 500}
        AddHandler tmr.Tick, Sub()
                                 For Each frmOpen As Form In Application.OpenForms
                                     If frmOpen Is frm OrElse Not frmOpen.Modal Then Continue For
                                     tmr.Stop()
                                     strTitle = frmOpen.Text
                                     frmOpen.DialogResult = DialogResult.Cancel
                                     Exit For
                                 Next
                             End Sub
        Try
            frm.CntFP.mcntFPintF_FUNC(7) = True
            tmr.Start()
            PressKey(frm, 7)
            Assert.Equal("顧客売上履歴問合せＰＤＦ書出し", strTitle)
            Assert.Equal(1, gobjCommDB.mintCSV_Write_Status)
            Assert.Equal("ファイルの書出しを中止しました。", frm.CntFP.mcntFPstrMsg)
        Finally
            tmr.Dispose()
            frm.Close()
        End Try
    End Sub
End Class
