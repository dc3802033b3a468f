' Stand-in for the shop system's query form Frmモニター明細, which cannot be had: shown minimized and
' modal, it runs the sales-history query its caller set up and closes. Only the members the program uses.
Imports System.Data.OracleClient

Namespace Frmモニター明細
    Public Class mFrmモニター明細
        Inherits Form

        Public Structure 基本項目
            Public blnWhereFlag As Boolean
            Public lngFrom As Long
            Public lngTo As Long
            Public intOrderBy As Integer
        End Structure

        Public Structure 取得項目
            Public blnGetFlag As Boolean
        End Structure

        Public gcnnMate As OracleConnection
        Public gobjCommDB As clsCommDB.mclsCommDB
        Public gPara基本(25) As 基本項目
        Public gPara取得M(60) As 取得項目
        Public gPara取得T(60) As 取得項目
        Public gintBaraType As Integer
        Public gintTABLE As Integer
        Public gblnGeT明細 As Boolean
        Public gblnGet合計 As Boolean
        Public gblnFrmDisp As Boolean
        Public gblnSort As Boolean
        Public gdtbOutTableM As DataTable
        Public gintRowCoM As Integer
        Public gdtbOutTableT As DataTable
        Public gintRowCoT As Integer

        Public Sub subPara_new()
            gPara基本 = New 基本項目(25) {}
            gPara取得M = New 取得項目(60) {}
            gPara取得T = New 取得項目(60) {}
        End Sub

        ''' <summary>
        ''' As on Windows, the control that had the focus has it back when ShowDialog returns (Mono
        ''' gives it back later, when the window is activated again), so its LostFocus runs when the
        ''' caller then moves the focus on.
        ''' </summary>
        Public Shadows Function ShowDialog() As DialogResult
            Dim frmActive As Form = Form.ActiveForm
            Dim res As DialogResult = MyBase.ShowDialog()
            If frmActive IsNot Nothing AndAlso frmActive.ActiveControl IsNot Nothing Then frmActive.ActiveControl.Focus()
            Return res
        End Function

        ''' <summary>
        ''' Each showing runs subQuery from the dialog's own message loop, as Shown would; Mono raises
        ''' Shown only the first time a form is shown, and the caller shows this one again and again.
        ''' </summary>
        Private Sub mFrmモニター明細_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
            If Visible Then BeginInvoke(New MethodInvoker(AddressOf subQuery))
        End Sub

        ''' <summary>Reads the sales lines and the other transactions, then closes.</summary>
        Private Sub subQuery()
            gdtbOutTableM = fncQuery("SELECT S_DATE, TENPO, TANTO, KUBN, REGNO, DENP, GYO, JAN, NVL(BUMON, 0) AS BUMON, " &
                "NVL(MAKER, 0) AS MAKER, NVL(HINBAN, '') AS HINBAN, NVL(COLONO, 0) AS COLONO, NVL(COLOR, '') AS COLOR, " &
                "NVL(SIZENO, 0) AS SIZENO, NVL(SSIZE, '') AS SSIZE, NVL(KOSU, 0) AS KOSU, NVL(URKEIS, 0) AS URKEIS, " &
                "NVL(NEBKS, 0) AS NEBKS FROM URIMEI")
            gintRowCoM = gdtbOutTableM.Rows.Count
            gdtbOutTableT = fncQuery("SELECT DKUBN, S_DATE, TENPO, TANTO, KUBN, REGNO, DENP, GYO, NVL(DATA1, 0) AS DATA1, " &
                "NVL(DATA3, 0) AS DATA3, NVL(DATA4, 0) AS DATA4 FROM URITRN")
            gintRowCoT = gdtbOutTableT.Rows.Count
            Me.Close()
        End Sub

        ''' <summary>
        ''' Adds the company and the ranges of gPara基本 1 (sale date), 3 (store) and 12 (customer) that
        ''' have blnWhereFlag, ordered by those with an intOrderBy, lowest first.
        ''' </summary>
        Private Function fncQuery(ByVal strSelect As String) As DataTable
            Dim strColumn() As String = {"", "S_DATE", "", "TENPO", "", "", "", "", "", "", "", "", "KYAKU"}
            Dim lstOrder As New SortedList(Of Integer, String)
            Dim dtb As New DataTable

            Using cmd As New OracleCommand(strSelect & " WHERE KAISYA = :KAISYA", gcnnMate)
                cmd.Parameters.AddWithValue("KAISYA", CInt(gobjCommDB.Xml初期設定.Xml会社))
                Frm集計合計.mFrm集計合計.subWhere(cmd, gPara基本, 1, strColumn(1), 3, strColumn(3), 12, strColumn(12))
                For Each intI As Integer In {1, 3, 12}
                    If gPara基本(intI).intOrderBy > 0 Then lstOrder.Add(gPara基本(intI).intOrderBy * 100 + intI, strColumn(intI))
                Next
                If lstOrder.Count > 0 Then cmd.CommandText &= " ORDER BY " & String.Join(", ", lstOrder.Values)
                Using rd = cmd.ExecuteReader()
                    dtb.Load(rd)
                End Using
            End Using
            Return dtb
        End Function
    End Class
End Namespace
