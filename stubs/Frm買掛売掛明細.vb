' Stand-in for the shop system's receivables form Frm買掛売掛明細, which cannot be had: shown minimized
' and modal, it reads the customer's receivable balance and closes. Only the members the program uses.
Imports System.Data.OracleClient

Namespace Frm買掛売掛明細
    Public Class mFrm買掛売掛明細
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

        Public Structure ヒント項目
            Public strHinto As String
        End Structure

        Public gcnnMate As OracleConnection
        Public gobjCommDB As clsCommDB.mclsCommDB
        Public gPara基本(20) As 基本項目
        Public gPara取得(50) As 取得項目
        Public gPara明細(30) As 明細項目
        Public gParaヒント(10) As ヒント項目
        Public gintDataTableNo As Integer
        Public gintBaraType As Integer
        Public gblnFrmDisp As Boolean
        Public gintTanaDate As Integer
        Public gintRowCo As Integer
        Public gudtOutTable_1 As DataTable

        Public Sub subPara_new()
            Throw New NotImplementedException()
        End Sub
    End Class
End Namespace
