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

        Public Sub subPara_new()
            Throw New NotImplementedException()
        End Sub
    End Class
End Namespace
