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
            Throw New NotImplementedException()
        End Sub
    End Class
End Namespace
