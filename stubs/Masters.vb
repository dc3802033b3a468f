' Stand-ins for the shop system's master-table classes (clsSYSTM, clsTENPO, clsTANTO, clsBUMON,
' clsMAKER, clsSNAME, clsKMF, clsSYOHN), which cannot be had. Each reads its table through the
' connection it is handed; only the members the program calls.
Imports System.Data.OracleClient

''' <summary>What every master class shares: the connection, the common object and a query helper.</summary>
Public MustInherit Class clsMasterBase
    Public mcnnMate As OracleConnection
    Public mobjcommDB As clsCommDB.mclsCommDB

    ''' <summary>Runs a parameterised query; the parameters go in pairs of name and value.</summary>
    Protected Function fncQuery(ByVal strSql As String, ByVal ParamArray objPara() As Object) As DataTable
        Dim dt As New DataTable
        Using cmd As New OracleCommand(strSql, mcnnMate)
            For i As Integer = 0 To objPara.Length - 2 Step 2
                cmd.Parameters.AddWithValue(CStr(objPara(i)), objPara(i + 1))
            Next
            Using rd = cmd.ExecuteReader()
                dt.Load(rd)
            End Using
        End Using
        Return dt
    End Function

    ''' <summary>Adds each CD/NM row of the query to a table keyed by CD; False when there is none.</summary>
    Protected Function fncFillIndex(ByVal dt As DataTable, ByVal strSql As String, ByVal ParamArray objPara() As Object) As Boolean
        Dim dtRead As DataTable = fncQuery(strSql, objPara)
        For Each drw As DataRow In dtRead.Rows
            dt.Rows.Add(drw("CD"), drw("NM"))
        Next
        Return dtRead.Rows.Count > 0
    End Function

    Protected Shared Function fncStr(ByVal obj As Object) As String
        Return If(IsDBNull(obj), "", CStr(obj))
    End Function

    Protected Shared Function fncNum(ByVal obj As Object) As Decimal
        Return If(IsDBNull(obj), 0D, CDec(obj))
    End Function
End Class

Namespace clsSYSTM
    Public Class mclsSYSTM
        Inherits clsMasterBase
        Public Structure Data
            Public mintKAISYA As Integer
            Public mintHAJIME As Integer    '期首（決算月）
            Public mintSIME As Integer      '締日（99:月末）
        End Structure
        Public mudtSYSTM(0) As Data

        Public Sub subシステム_Clear_All()
            mudtSYSTM = New Data(0) {}
        End Sub

        Public Function fncシステム_get() As Boolean
            Dim dt = fncQuery("SELECT HAJIME, SIME FROM SYSTM WHERE KAISYA = :KAISYA", "KAISYA", mudtSYSTM(0).mintKAISYA)
            If dt.Rows.Count = 0 Then Return False
            mudtSYSTM(0).mintHAJIME = CInt(fncNum(dt.Rows(0)("HAJIME")))
            mudtSYSTM(0).mintSIME = CInt(fncNum(dt.Rows(0)("SIME")))
            Return True
        End Function
    End Class
End Namespace

Namespace clsTENPO
    Public Class mclsTENPO
        Inherits clsMasterBase
        Public mintKAISYA As Integer

        Public Function fncSQL_DataTable_Index_Get(ByVal dt As DataTable) As Boolean
            Return fncFillIndex(dt, "SELECT CD, NM FROM TENPO WHERE KAISYA = :KAISYA ORDER BY CD", "KAISYA", mintKAISYA)
        End Function
    End Class
End Namespace

Namespace clsMAKER
    Public Class mclsMAKER
        Inherits clsMasterBase
        Public mintKaisya As Integer

        Public Function fncSQL_DataTable_Index_Get(ByVal dt As DataTable) As Boolean
            Return fncFillIndex(dt, "SELECT CD, NM FROM MAKER WHERE KAISYA = :KAISYA ORDER BY CD", "KAISYA", mintKaisya)
        End Function
    End Class
End Namespace

Namespace clsTANTO
    Public Class mclsTANTO
        Inherits clsMasterBase
        Public mintKAISYA As Integer
        Public mlngCD As Long
        Public mstrTANTO_Name As String = ""
        Public mintPassWord As Integer
        Public mintLevel As Integer

        Public Function fncSQL_DataTable_Index_Get(ByVal dt As DataTable) As Boolean
            Return fncFillIndex(dt, "SELECT CD, NM FROM TANTO WHERE KAISYA = :KAISYA ORDER BY CD", "KAISYA", mintKAISYA)
        End Function

        ''' <summary>Reads the staff member mlngCD: name, password and level; False when unknown.</summary>
        Public Function fncTANTO_Check() As Boolean
            Dim dt = fncQuery("SELECT NM, PASSWORD, LEVEL FROM TANTO WHERE KAISYA = :KAISYA AND CD = :CD", "KAISYA", mintKAISYA, "CD", mlngCD)
            If dt.Rows.Count = 0 Then
                mstrTANTO_Name = ""
                mintPassWord = 0
                mintLevel = 0
                Return False
            End If
            mstrTANTO_Name = fncStr(dt.Rows(0)("NM"))
            mintPassWord = CInt(fncNum(dt.Rows(0)("PASSWORD")))
            mintLevel = CInt(fncNum(dt.Rows(0)("LEVEL")))
            Return True
        End Function
    End Class
End Namespace

Namespace clsBUMON
    Public Class mclsBUMON
        Inherits clsMasterBase
        Public mintKaisya As Integer
        Public mintCd As Integer
        Public mstrBumon_Name As String = ""

        Public Function fncSQL_DataTable_Index_Get(ByVal dt As DataTable) As Boolean
            Return fncFillIndex(dt, "SELECT CD, NM FROM BUMON WHERE KAISYA = :KAISYA ORDER BY CD", "KAISYA", mintKaisya)
        End Function

        Public Function fncBumon_Check() As Boolean
            Dim dt = fncQuery("SELECT NM FROM BUMON WHERE KAISYA = :KAISYA AND CD = :CD", "KAISYA", mintKaisya, "CD", mintCd)
            mstrBumon_Name = If(dt.Rows.Count = 0, "", fncStr(dt.Rows(0)("NM")))
            Return dt.Rows.Count > 0
        End Function
    End Class
End Namespace

Namespace clsSNAME
    Public Class mclsSNAME
        Inherits clsMasterBase
        Public Structure Data
            Public mintKAISYA As Integer
            Public mintMAIN As Integer
            Public mlngSUB As Long
            Public mstrNAME As String
            Public mdecVALUE1 As Decimal
        End Structure
        Public mudtSNAME(0) As Data
        Public mintKaisya As Integer
        Public mintMain As Integer
        Public mlngSub As Long
        Public mstrSname_Name As String = ""

        Public Sub subその他名_Clear_All()
            mudtSNAME = New Data(0) {}
        End Sub

        ''' <summary>Reads the name entry of mudtSNAME(0)'s company, main and sub code into it.</summary>
        Public Function fncその他名_get() As Boolean
            With mudtSNAME(0)
                Dim dt = fncQuery("SELECT NM, VALUE1 FROM SNAME WHERE KAISYA = :KAISYA AND MAIN = :MAIN AND SUB = :SUB",
                                  "KAISYA", .mintKAISYA, "MAIN", .mintMAIN, "SUB", .mlngSUB)
                If dt.Rows.Count = 0 Then Return False
                .mstrNAME = fncStr(dt.Rows(0)("NM"))
                .mdecVALUE1 = fncNum(dt.Rows(0)("VALUE1"))
            End With
            Return True
        End Function

        ''' <summary>Every sub code of one main code, as CD/NM rows.</summary>
        Public Function fncSNAME_DataTable_Get_2(ByVal dt As DataTable) As Boolean
            Return fncFillIndex(dt, "SELECT SUB AS CD, NM FROM SNAME WHERE KAISYA = :KAISYA AND MAIN = :MAIN ORDER BY SUB",
                                "KAISYA", mintKaisya, "MAIN", mintMain)
        End Function

        Public Function fncSname_Check() As Boolean
            Dim dt = fncQuery("SELECT NM FROM SNAME WHERE KAISYA = :KAISYA AND MAIN = :MAIN AND SUB = :SUB",
                              "KAISYA", mintKaisya, "MAIN", mintMain, "SUB", mlngSub)
            mstrSname_Name = If(dt.Rows.Count = 0, "", fncStr(dt.Rows(0)("NM")))
            Return dt.Rows.Count > 0
        End Function
    End Class
End Namespace

Namespace clsSYOHN
    Public Class mclsSYOHN
        Inherits clsMasterBase
        Public mintKaisya As Integer
        Public mintTenpo As Integer
        Public mlngCd As Long
        Public mstrSyohn_Name As String = ""

        Public Function fncSyohn_Check() As Boolean
            Dim dt = fncQuery("SELECT NM FROM SYOHN WHERE KAISYA = :KAISYA AND TENPO = :TENPO AND CD = :CD",
                              "KAISYA", mintKaisya, "TENPO", mintTenpo, "CD", mlngCd)
            mstrSyohn_Name = If(dt.Rows.Count = 0, "", fncStr(dt.Rows(0)("NM")))
            Return dt.Rows.Count > 0
        End Function
    End Class
End Namespace

Namespace clsKMF
    Public Class mclsKMF
        Inherits clsMasterBase
        Public Structure Data
            Public mintKAISYA As Integer
            Public mlngCD As Long
            Public mlngCCD As Long
            Public mstrNM As String
            Public mstrKANA As String
            Public mintTYMD As Integer
            Public mstrTEL As String
            Public mstrKEITAI As String
            Public mstrZIPCD As String
            Public mintSEX As Integer
            Public mstrADDR1 As String
            Public mstrADDR2 As String
            Public mstrADDR3 As String
            Public mstrMAIL As String
            Public mintNYUKAI As Integer
            Public mintTENPO As Integer
            Public mintTANTO As Integer
            Public mintKAKFLG As Integer
            Public mintSIME1 As Integer
            Public mintMEIFLG As Integer
            Public mintMARR As Integer
            Public mintSYKGYO As Integer
            Public mintRANK As Integer
            Public mintDMFLG As Integer
            Public mintSKUBN1 As Integer
            Public mintSKUBN2 As Integer
            Public mintSKUBN3 As Integer
            Public mintSKUBN4 As Integer
            Public mintSKUBN5 As Integer
            Public mintSKUBN6 As Integer
            Public mstrMEMO As String
            Public mintPOINT As Integer
            Public mintUDATE As Integer
        End Structure
        Public mudtKMF(0) As Data
        Public mintKaisya As Integer
        Public mlngCd As Long

        ''' <summary>Reads the customer of mudtKMF(0)'s company and customer number.</summary>
        Public Function fnc顧客_get() As Boolean
            Return fncRead("CD", mudtKMF(0).mlngCD)
        End Function

        ''' <summary>Reads the customer of mudtKMF(0)'s company and card number.</summary>
        Public Function fnc顧客_get2() As Boolean
            Return fncRead("CCD", mudtKMF(0).mlngCCD)
        End Function

        Private Function fncRead(ByVal strKey As String, ByVal lngKey As Long) As Boolean
            Dim dt = fncQuery("SELECT * FROM KMF WHERE KAISYA = :KAISYA AND " & strKey & " = :KEY ORDER BY CD, CCD",
                              "KAISYA", mudtKMF(0).mintKAISYA, "KEY", lngKey)
            If dt.Rows.Count = 0 Then Return False
            Dim drw As DataRow = dt.Rows(0)
            With mudtKMF(0)
                .mintKAISYA = CInt(fncNum(drw("KAISYA")))
                .mlngCD = CLng(fncNum(drw("CD")))
                .mlngCCD = CLng(fncNum(drw("CCD")))
                .mstrNM = fncStr(drw("NM"))
                .mstrKANA = fncStr(drw("KANA"))
                .mintTYMD = CInt(fncNum(drw("TYMD")))
                .mstrTEL = fncStr(drw("TEL"))
                .mstrKEITAI = fncStr(drw("KEITAI"))
                .mstrZIPCD = fncStr(drw("ZIPCD"))
                .mintSEX = CInt(fncNum(drw("SEX")))
                .mstrADDR1 = fncStr(drw("ADDR1"))
                .mstrADDR2 = fncStr(drw("ADDR2"))
                .mstrADDR3 = fncStr(drw("ADDR3"))
                .mstrMAIL = fncStr(drw("MAIL"))
                .mintNYUKAI = CInt(fncNum(drw("NYUKAI")))
                .mintTENPO = CInt(fncNum(drw("TENPO")))
                .mintTANTO = CInt(fncNum(drw("TANTO")))
                .mintKAKFLG = CInt(fncNum(drw("KAKFLG")))
                .mintSIME1 = CInt(fncNum(drw("SIME1")))
                .mintMEIFLG = CInt(fncNum(drw("MEIFLG")))
                .mintMARR = CInt(fncNum(drw("MARR")))
                .mintSYKGYO = CInt(fncNum(drw("SYKGYO")))
                .mintRANK = CInt(fncNum(drw("RANK")))
                .mintDMFLG = CInt(fncNum(drw("DMFLG")))
                .mintSKUBN1 = CInt(fncNum(drw("SKUBN1")))
                .mintSKUBN2 = CInt(fncNum(drw("SKUBN2")))
                .mintSKUBN3 = CInt(fncNum(drw("SKUBN3")))
                .mintSKUBN4 = CInt(fncNum(drw("SKUBN4")))
                .mintSKUBN5 = CInt(fncNum(drw("SKUBN5")))
                .mintSKUBN6 = CInt(fncNum(drw("SKUBN6")))
                .mstrMEMO = fncStr(drw("MEMO"))
                .mintPOINT = CInt(fncNum(drw("POINT")))
                .mintUDATE = CInt(fncNum(drw("UDATE")))
            End With
            Return True
        End Function
    End Class
End Namespace
