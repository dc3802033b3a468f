' Stand-in for the shop system's totals form Frm集計合計, which cannot be had: shown minimized and
' modal, it sums the sales its caller selected and closes. Only the members the program uses.
Imports System.Data.OracleClient

Namespace Frm集計合計
    Public Class mFrm集計合計
        Inherits Form

        Public Structure 基本項目
            Public blnWhereFlag As Boolean
            Public lngFrom As Long
            Public lngTo As Long
            Public intGroup As Integer
        End Structure

        Public Structure 取得項目
            Public blnGetFlag As Boolean
            Public intTotal41 As Integer
        End Structure

        Public Structure 明細項目
            Public blnGetFlag As Boolean
        End Structure

        Public Structure ソート項目
            Public intSort As Integer
        End Structure

        Public gcnnMate As OracleConnection
        Public gobjCommDB As clsCommDB.mclsCommDB
        Public gPara基本(20) As 基本項目
        Public gPara取得(50) As 取得項目
        Public gPara明細(30) As 明細項目
        Public gParaソート(5) As ソート項目
        Public gintDataTableNo As Integer
        Public gintBaraType As Integer
        Public gblnFrmDisp As Boolean
        Public gintRowCo As Integer
        Public gudtOutTable_1 As DataTable

        Public Sub New()
            ShowInTaskbar = False
        End Sub

        ''' <summary>Resets every parameter to its default (nothing selected).</summary>
        Public Sub subPara_new()
            gPara基本 = New 基本項目(20) {}
            gPara取得 = New 取得項目(50) {}
            gPara明細 = New 明細項目(30) {}
            gParaソート = New ソート項目(5) {}
        End Sub

        ''' <summary>Each showing runs subQuery from the dialog's own message loop, as Frmモニター明細 does.</summary>
        Private Sub mFrm集計合計_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
            If Visible Then BeginInvoke(New MethodInvoker(AddressOf subQuery))
        End Sub

        ''' <summary>
        ''' Sums the sales lines (returns carry negative figures) of the selected sale dates (1),
        ''' stores (3) and customers (12): one row when any line matches, else none.
        ''' </summary>
        Private Sub subQuery()
            Dim strSql As String = "SELECT COUNT(DISTINCT (S_DATE, TENPO, REGNO, DENP)) AS URI_KSUU, SUM(URKEIS) AS TOT1_URKEI," &
                " SUM(OTAX) AS TOT1_OTAX, SUM(ITAX) AS TOT1_ITAX, SUM(KOSU) AS TOT1_KOSU"
            If gPara明細(17).blnGetFlag Then strSql &= ", SUM(APOINT) AS URI_P_APOINT"
            If gPara明細(18).blnGetFlag Then strSql &= ", SUM(TPOINT) AS URI_P_TPOINT"
            If gPara明細(19).blnGetFlag Then strSql &= ", SUM(KPOINT) AS URI_P_KPOINT"
            Using cmd As New OracleCommand(strSql & " FROM URIMEI WHERE KAISYA = :KAISYA", gcnnMate)
                subWhere(cmd, gPara基本, 1, "S_DATE", 3, "TENPO", 12, "KYAKU")
                gudtOutTable_1 = fncRead(cmd, gobjCommDB, gintRowCo)
            End Using
            DialogResult = DialogResult.OK     ' ends the modal loop; Close is refused while the calling screen is the active modal form
        End Sub

        ''' <summary>Adds " AND col BETWEEN" for each (entry, column) pair whose blnWhereFlag is on.</summary>
        Friend Shared Sub subWhere(ByVal cmd As OracleCommand, ByVal udt基本 As Object, ByVal ParamArray objWhere() As Object)
            For i As Integer = 0 To objWhere.Length - 2 Step 2
                If udt基本(objWhere(i)).blnWhereFlag Then
                    cmd.CommandText &= " AND " & objWhere(i + 1) & " BETWEEN :F" & objWhere(i) & " AND :T" & objWhere(i)
                    cmd.Parameters.AddWithValue("F" & objWhere(i), udt基本(objWhere(i)).lngFrom)
                    cmd.Parameters.AddWithValue("T" & objWhere(i), udt基本(objWhere(i)).lngTo)
                End If
            Next
        End Sub

        ''' <summary>Runs the query for the settings' company; the table and its row count.</summary>
        Friend Shared Function fncRead(ByVal cmd As OracleCommand, ByVal objCommDB As clsCommDB.mclsCommDB, ByRef intRowCo As Integer) As DataTable
            Dim dt As New DataTable
            cmd.CommandText &= " HAVING COUNT(*) > 0"
            cmd.Parameters.AddWithValue("KAISYA", CInt(objCommDB.Xml初期設定.Xml会社))
            Using rd = cmd.ExecuteReader()
                dt.Load(rd)
            End Using
            intRowCo = dt.Rows.Count
            Return dt
        End Function
    End Class
End Namespace
