' Stand-in for the shop system's receivables form Frm買掛売掛明細, which cannot be had: shown minimized
' and modal, it reads the customer's receivable balance and closes. Only the members the program uses.
Imports System.Data.OracleClient

Namespace Frm買掛売掛明細
    Public Class mFrm買掛売掛明細
        Inherits Form

        Public Structure ヒント項目
            Public strHinto As String
        End Structure

        Public gcnnMate As OracleConnection
        Public gobjCommDB As clsCommDB.mclsCommDB
        ' The parameters are those of Frm集計合計, which reads them the same way.
        Public gPara基本(20) As Frm集計合計.mFrm集計合計.基本項目
        Public gPara取得(50) As Frm集計合計.mFrm集計合計.取得項目
        Public gPara明細(30) As Frm集計合計.mFrm集計合計.明細項目
        Public gParaヒント(10) As ヒント項目
        Public gintDataTableNo As Integer
        Public gintBaraType As Integer
        Public gblnFrmDisp As Boolean
        Public gintTanaDate As Integer
        Public gintRowCo As Integer
        Public gudtOutTable_1 As DataTable

        Public Sub New()
            ShowInTaskbar = False
        End Sub

        ''' <summary>Resets every parameter to its default (nothing selected).</summary>
        Public Sub subPara_new()
            gPara基本 = New Frm集計合計.mFrm集計合計.基本項目(20) {}
            gPara取得 = New Frm集計合計.mFrm集計合計.取得項目(50) {}
            gPara明細 = New Frm集計合計.mFrm集計合計.明細項目(30) {}
            gParaヒント = New ヒント項目(10) {}
        End Sub

        ''' <summary>Each showing runs subQuery from the dialog's own message loop, as Frmモニター明細 does.</summary>
        Private Sub mFrm買掛売掛明細_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
            If Visible Then BeginInvoke(New MethodInvoker(AddressOf subQuery))
        End Sub

        ''' <summary>
        ''' The receivable balance on the date of (1) (without it, the latest): for each store (2) and
        ''' customer (4) the balance of its last row on or before that date, summed; no row when none.
        ''' </summary>
        Private Sub subQuery()
            Dim strDate As String = If(gPara基本(1).blnWhereFlag, " AND S_DATE <= :DATE_T", "")
            Using cmd As New OracleCommand("SELECT SUM(KURI) AS TOT1_KURI FROM URIKAKE K WHERE KAISYA = :KAISYA AND S_DATE = " &
                    "(SELECT MAX(S_DATE) FROM URIKAKE WHERE KAISYA = K.KAISYA AND TENPO = K.TENPO AND KYAKU = K.KYAKU" & strDate & ")", gcnnMate)
                If strDate <> "" Then cmd.Parameters.AddWithValue("DATE_T", gPara基本(1).lngTo)
                Frm集計合計.mFrm集計合計.subWhere(cmd, gPara基本, 2, "TENPO", 4, "KYAKU")
                gudtOutTable_1 = Frm集計合計.mFrm集計合計.fncRead(cmd, gobjCommDB, gintRowCo)
            End Using
            DialogResult = DialogResult.OK     ' ends the modal loop; Close is refused while the calling screen is the active modal form
        End Sub
    End Class
End Namespace
