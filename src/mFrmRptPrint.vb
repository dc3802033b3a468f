''' <summary>
''' 印刷フォーム：Rpt売上明細 を gdtb売上履歴 で実行し、gintPrintType 1 は印刷ダイアログで確認して印刷、
''' 2 は即印刷、3 は gobjCommDB.mstrCSV_Write_File_Name へ PDF 出力して閉じる。
''' </summary>
Public Class mFrmRptPrint
    Inherits System.Windows.Forms.Form

    Private Sub mFrmRptPrint_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Throw New NotImplementedException()
    End Sub
End Class
