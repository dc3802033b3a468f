Imports MT1005

''' <summary>
''' Starts the main form as Main does, in this test process: the module's shared objects are made
''' anew first, as a new process would have them (closing the form releases them).
''' </summary>
Public Module TestMain

    Public Function StartMain() As mFrmMT1005
        subCopyIni()
        gcnnMate = New System.Data.OracleClient.OracleConnection
        gobjSystm = New clsSYSTM.mclsSYSTM
        gobjCommDB = New clsCommDB.mclsCommDB
        gobjTenpo = New clsTENPO.mclsTENPO
        gobjTanto = New clsTANTO.mclsTANTO
        gobjBumon = New clsBUMON.mclsBUMON
        gobjSName = New clsSNAME.mclsSNAME
        gobjKmf = New clsKMF.mclsKMF
        gobjSyohn = New clsSYOHN.mclsSYOHN
        gobjMaker = New clsMAKER.mclsMAKER
        gFrmモニタ = New Frmモニター明細.mFrmモニター明細
        gFrm集計合計 = New Frm集計合計.mFrm集計合計
        gFrm買掛売掛明細 = New Frm買掛売掛明細.mFrm買掛売掛明細
        gFrm顧客検索 = New Frm顧客検索.mFrm顧客検索
        gdtbTenpo = New DataTable
        gdtbTanto = New DataTable
        gdtbDKubn = New DataTable
        gdtbBumon = New DataTable
        gdtbMaker = New DataTable
        gdtbColor = New DataTable
        gdtbSize = New DataTable
        Dim frm As New mFrmMT1005
        frm.Show()
        Pump()
        Return frm
    End Function

    ''' <summary>
    ''' The program reads INI\ beside the running executable, which here is the test host: the
    ''' shipped settings are laid there anew for every start.
    ''' </summary>
    Private Sub subCopyIni()
        Dim strFrom As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "INI")
        Dim strTo As String = IO.Path.Combine(Application.StartupPath, "INI")
        If String.Equals(IO.Path.GetFullPath(strFrom), IO.Path.GetFullPath(strTo)) Then Exit Sub
        IO.Directory.CreateDirectory(strTo)
        For Each strFile In IO.Directory.GetFiles(strFrom)
            IO.File.Copy(strFile, IO.Path.Combine(strTo, IO.Path.GetFileName(strFile)), True)
        Next
    End Sub

    ''' <summary>Lets the form handle its queued messages (Shown is raised through the queue).</summary>
    Public Sub Pump(Optional ByVal intMs As Integer = 300)
        Dim sw = Stopwatch.StartNew()
        Do While sw.ElapsedMilliseconds < intMs
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Acts on a modal window the program shows (a MsgBox, a sub-screen) from the message loop.</summary>
    Public Function OnModal(ByVal fncMatch As Func(Of Form, Boolean), ByVal subAct As Action(Of Form)) As Timer
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 For Each frm As Form In fncForms()
                                     If fncMatch(frm) Then
                                         tmr.Stop()
                                         subAct(frm)
                                         Exit For
                                     End If
                                 Next
                             End Sub
        tmr.Start()
        Return tmr
    End Function

    ''' <summary>
    ''' Every form that has a window. Mono keeps a message box out of Application.OpenForms, so the
    ''' forms are found through its table of window handles.
    ''' </summary>
    Private Function fncForms() As List(Of Form)
        Dim lst As New List(Of Form)
        Dim fld = GetType(Form).Assembly.GetType("System.Windows.Forms.Hwnd").GetField("windows", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        For Each objKey In New ArrayList(CType(fld.GetValue(Nothing), Hashtable).Keys)
            Dim frm = TryCast(Control.FromHandle(CType(objKey, IntPtr)), Form)
            If frm IsNot Nothing AndAlso Not lst.Contains(frm) Then lst.Add(frm)
        Next
        Return lst
    End Function

    ''' <summary>Runs the action on the form of type T as soon as it shows.</summary>
    Public Sub WhenShown(Of T As Form)(ByVal action As Action(Of T))
        OnModal(Function(f) TypeOf f Is T AndAlso f.Visible, Sub(f)
                                                                  Pump()
                                                                  action(CType(f, T))
                                                              End Sub)
    End Sub

    ''' <summary>Runs the action once, after the given time, on the form thread.</summary>
    Public Sub After(ByVal intMs As Integer, ByVal action As Action)
        Dim tmr As New Timer With {.Interval = intMs}
        AddHandler tmr.Tick, Sub()
                                 tmr.Stop()
                                 action()
                             End Sub
        tmr.Start()
    End Sub

    ''' <summary>Raises a key press on a form (its KeyDown handlers run, as when the user types it).</summary>
    Public Sub KeyDownOn(ByVal ctl As Control, ByVal key As Keys)
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(ctl, {New KeyEventArgs(key)})
    End Sub

    ''' <summary>Closes the next message box that shows.</summary>
    Public Sub CloseMessageBox()
        OnModal(Function(f) f.GetType().Name.Contains("MessageBox"), Sub(f) f.Close())
    End Sub

    ''' <summary>Presses a function key on the main form's key bar.</summary>
    Public Sub PressKey(ByVal frm As mFrmMT1005, ByVal intKey As Integer)
        frm.CntFP.cntFkey_Down_Chk(intKey)
        Pump()
    End Sub

    Public ReadOnly Property SettingsFile As String
        Get
            Return IO.Path.Combine(Application.StartupPath, "INI", "NNS_MATE.xml")
        End Get
    End Property
End Module
