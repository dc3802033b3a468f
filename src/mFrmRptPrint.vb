''' <summary>
''' 印刷フォーム：Rpt売上明細 を gdtb売上履歴 で実行し、gintPrintType 1 は印刷ダイアログで確認して印刷、
''' 2 は即印刷、3 は gobjCommDB.mstrCSV_Write_File_Name へ PDF 出力して閉じる。
''' </summary>
Public Class mFrmRptPrint
    Inherits System.Windows.Forms.Form

    Private Sub mFrmRptPrint_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Dim rpt As New Rpt売上明細

        rpt.Run()
        ' プリンター名が空のときは既定のプリンター
        If gstrPrinterNm <> "" Then rpt.Document.Printer.PrinterName = gstrPrinterNm

        Select Case gintPrintType
            Case 1 '印刷（確認有り）
                rpt.Document.Print(True, False)
            Case 2 '印刷（確認無）
                rpt.Document.Print(False, False)
            Case 3 'PDF出力
                Dim pdf As New DataDynamics.ActiveReports.Export.Pdf.PdfExport
                pdf.Export(rpt.Document, gobjCommDB.mstrCSV_Write_File_Name)
        End Select

        Me.Close()
    End Sub
End Class
