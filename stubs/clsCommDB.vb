' Stand-in for the shop system's common library clsCommDB, which cannot be had: the common
' settings file, the database connection and clock, the message table, the log file and the
' CSV/PDF save dialog. Only the members the program calls.
Imports System.IO
Imports System.Xml.Serialization
Imports System.Data.OracleClient

Namespace clsCommDB

    ''' <summary>The common settings file, INI\NNS_MATE.xml in the program's folder; every value is text.</summary>
    Public Class Xml初期設定Data
        Public Xml会社 As String = "1"
        Public Xml店舗 As String = "0"
        Public Xml名称 As String = ""
        Public Xml端末 As String = "0"
        Public Xml端末名称 As String = ""
        Public Xml担当者 As String = "0"
        Public Xml複数起動 As String = "0"
        Public Xmlオラクル As String = ""
        Public XmlCSV_READ_PATH As String = ""
        Public XmlCSV_READ_PATHLast As String = ""
        Public XmlCSV_READ_Last As String = "0"
        Public XmlCSV_WRITE_PATH As String = ""
        Public XmlCSV_WRITE_PATHLast As String = ""
        Public XmlCSV_WRITE_Last As String = "0"
        Public XmlEXCEL_PATH As String = ""
        Public XmlPDF_PATH As String = ""
        Public XmlLOG_PATH As String = ""
        Public XmlLOG As String = "0"
        Public Xml端末Level As String = "0"
        Public Xml担当Level As String = "0"
        Public XmlメンテMode As String = "0"
        Public Xml実行チェック As String = "False"
        Public XmlSuperPassWord As String = "0"
        Public XmlPrintNo As String = "0"
        Public Xml検索 As String = "0"
        Public Xml処理店舗 As String = "0"
        Public Xmlプリンター As String = ""
        Public Xml週開始曜日 As String = "1"
    End Class

    Public Class mclsCommDB
        Public Const C_初期設定_File As String = "\INI\NNS_MATE.xml"

        Public mstrPATH As String = ""
        Public Xml初期設定 As New Xml初期設定Data
        Public mcnnMate As New OracleConnection

        Public mintSYSDATE As Integer
        Public mintSYSDATE_Time As Integer
        Public mstrMsg_1 As String = ""
        Public mstrMsg_2 As String = ""
        Public mintPrintSEQ_999 As Integer

        Public mstrCSV_Write_Title As String = ""
        Public mstrCSV_Write_Path As String = ""
        Public mstrCSV_Write_Name As String = ""
        Public mstrCSV_Write_Filter As String = ""
        Public mstrCSV_Write_Filter_Chk As String = ""
        Public mstrCSV_Write_File_Name As String = ""
        Public mintCSV_Write_Status As Integer

        Private ReadOnly mSerializer As New XmlSerializer(GetType(Xml初期設定Data))

        Private ReadOnly Property p初期設定_File As String
            Get
                Return mstrPATH & C_初期設定_File
            End Get
        End Property

        ''' <summary>Reads the common settings file; False when it is missing or unreadable.</summary>
        Public Function pfc共通開始(ByVal objForm As Object) As Boolean
            If Not File.Exists(p初期設定_File) Then Return False
            Try
                Using objReader As New StreamReader(p初期設定_File, Text.Encoding.UTF8)
                    Xml初期設定 = CType(mSerializer.Deserialize(objReader), Xml初期設定Data)
                End Using
                Return True
            Catch ex As Exception
                psbログ出力ERR("clsCommDB", p初期設定_File, ex)
                Return False
            End Try
        End Function

        ''' <summary>Writes the settings back to the common settings file.</summary>
        Public Sub psb共通終了()
            Using objWriter As New StreamWriter(p初期設定_File, False, Text.Encoding.UTF8)
                mSerializer.Serialize(objWriter, Xml初期設定)
            End Using
        End Sub

        ''' <summary>Opens mcnnMate with the connection string of the settings.</summary>
        Public Function pfcDBOpen() As Boolean
            Try
                mcnnMate = New OracleConnection(Xml初期設定.Xmlオラクル)
                mcnnMate.Open()
                Return True
            Catch ex As Exception
                psbログ出力ERR("clsCommDB", "", ex)
                Return False
            End Try
        End Function

        ''' <summary>The database clock as yyyymmdd and hhmmss.</summary>
        Public Function pfcGetSysdate() As Boolean
            Using cmd As New OracleCommand("SELECT TO_CHAR(LOCALTIMESTAMP, 'YYYYMMDD'), TO_CHAR(LOCALTIMESTAMP, 'HH24MISS')", mcnnMate)
                Using rd = cmd.ExecuteReader()
                    If Not rd.Read() Then Return False
                    mintSYSDATE = CInt(rd.GetString(0))
                    mintSYSDATE_Time = CInt(rd.GetString(1))
                End Using
            End Using
            Return True
        End Function

        ''' <summary>
        ''' The texts of messages intMsg1 and intMsg2 into mstrMsg_1 and mstrMsg_2 (empty when
        ''' missing); True when either is found.
        ''' </summary>
        Public Function FncGET_MSG(ByVal intMsg1 As Integer, ByVal intMsg2 As Integer) As Boolean
            mstrMsg_1 = fncMsg(intMsg1)
            mstrMsg_2 = fncMsg(intMsg2)
            Return mstrMsg_1 <> "" OrElse mstrMsg_2 <> ""
        End Function

        Private Function fncMsg(ByVal intMsg As Integer) As String
            Using cmd As New OracleCommand("SELECT MSG FROM MSG WHERE CD = :CD", mcnnMate)
                cmd.Parameters.AddWithValue("CD", intMsg)
                Dim objMsg As Object = cmd.ExecuteScalar()
                If objMsg Is Nothing OrElse IsDBNull(objMsg) Then Return ""
                Return CStr(objMsg)
            End Using
        End Function

        ''' <summary>Appends the error with its program and SQL to the log file of the settings.</summary>
        Public Sub psbログ出力ERR(ByVal strPGM As String, ByVal strSQL As String, ByVal ex As Exception)
            Dim strDir As String = Xml初期設定.XmlLOG_PATH
            If strDir = "" Then strDir = mstrPATH & "\LOG"
            Directory.CreateDirectory(strDir)
            Dim strMsg As String = If(ex Is Nothing, "", ex.Message)
            File.AppendAllText(Path.Combine(strDir, strPGM & "_ERR.log"),
                               Format(Now, "yyyy/MM/dd HH:mm:ss") & vbTab & strPGM & vbTab & strMsg & vbTab & strSQL & vbCrLf)
        End Sub

        ''' <summary>
        ''' Shows the save dialog: mintCSV_Write_Status 0 with mstrCSV_Write_File_Name when a file is
        ''' chosen, 1 when cancelled, 2 when the name does not end in mstrCSV_Write_Filter_Chk.
        ''' </summary>
        Public Sub pfcCSV_Write_Main()
            Using dlg As New SaveFileDialog
                dlg.Title = mstrCSV_Write_Title
                dlg.InitialDirectory = mstrCSV_Write_Path
                dlg.FileName = mstrCSV_Write_Name
                dlg.Filter = mstrCSV_Write_Filter
                dlg.OverwritePrompt = True
                mstrCSV_Write_File_Name = ""
                If dlg.ShowDialog() <> DialogResult.OK Then
                    mintCSV_Write_Status = 1
                ElseIf Not dlg.FileName.ToUpper.EndsWith(mstrCSV_Write_Filter_Chk.ToUpper) Then
                    mintCSV_Write_Status = 2
                Else
                    mstrCSV_Write_File_Name = dlg.FileName
                    mstrCSV_Write_Path = Path.GetDirectoryName(dlg.FileName)
                    mintCSV_Write_Status = 0
                End If
            End Using
        End Sub

        ''' <summary>Writes one line to the chosen file (appended or anew); False when it fails.</summary>
        Public Function pfcCSV_Write_Item(ByVal strPGM As String, ByVal blnAppend As Boolean, ByVal strLine As String) As Boolean
            Try
                Using objWriter As New StreamWriter(mstrCSV_Write_File_Name, blnAppend, Text.Encoding.GetEncoding("Shift_JIS"))
                    objWriter.WriteLine(strLine)
                End Using
                Return True
            Catch ex As Exception
                psbログ出力ERR(strPGM, mstrCSV_Write_File_Name, ex)
                Return False
            End Try
        End Function
    End Class

End Namespace
