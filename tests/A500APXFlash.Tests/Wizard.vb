Imports A500APXFlash.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens the program's main window on the test's thread and answers the modal dialogs
''' that its steps show.
''' </summary>
Module Wizard
    Public ReadOnly Property Forms As MyProject.MyForms
        Get
            Return MyProject.Forms
        End Get
    End Property

    ''' <summary>Resets the shared state and opens the main window at the SBK step.</summary>
    Public Sub Start()
        A500APXFlash.Globals.InstallMode = Nothing
        A500APXFlash.Globals.SBK = Nothing
        A500APXFlash.Globals.FlashBootloader = False
        A500APXFlash.Globals.FlashKernel = False
        A500APXFlash.Globals.FlashRecovery = False
        A500APXFlash.Globals.FlashFlexrom = False
        A500APXFlash.Globals.FlashSystem = False
        A500APXFlash.Globals.FlashData = False
        A500APXFlash.Globals.FlashCache = False
        If Directory.Exists(A500APXFlash.Globals.TempDir) Then Directory.Delete(A500APXFlash.Globals.TempDir, True)
        Forms.Main.Show()
    End Sub

    ''' <summary>Starts, keeps a key and picks the mode on the Options step, then presses Next.</summary>
    Public Sub StartIn(ByVal mode As String)
        Start()
        Forms._02_EnterSBK.txtSBK.Text = "0x1234ABCD"
        Forms._02_EnterSBK.btnNext.PerformClick()
        Forms._03_Options1.radioSelfSelect.Checked = (mode = "self")
        Forms._03_Options1.radioPackage.Checked = (mode = "package")
        Forms._03_Options1.btnNext.PerformClick()
    End Sub

    ' The answering timers; Finish stops those with handlers left over.
    Private ReadOnly answering As New List(Of Timer)

    Public Sub Finish()
        answering.ForEach(Sub(t) t.Stop())
        answering.Clear()
        Forms.Main.Close()
    End Sub

    ''' <summary>
    ''' Answers the next modal dialogs, one handler each in order, and returns their type names;
    ''' the caller then does what opens them.
    ''' </summary>
    Public Function Answer(ByVal ParamArray handlers() As Action(Of Form)) As List(Of String)
        Dim seen As New List(Of String)
        Dim answered As New List(Of Form)
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If f.Modal AndAlso Not answered.Contains(f) Then
                        answered.Add(f)
                        seen.Add(f.GetType().Name)
                        If seen.Count = handlers.Length Then timer.Stop()
                        handlers(seen.Count - 1)(f)
                        Exit For
                    End If
                Next
            End Sub
        answering.Add(timer)
        timer.Start()
        Return seen
    End Function

    ''' <summary>Types path into an open file dialog and presses Open.</summary>
    Public Function Pick(ByVal path As String) As Action(Of Form)
        Return Sub(f)
                   Find(Of ComboBox)(f).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   Find(Of Button)(f).First(Function(b) b.Text = "Open").PerformClick()
               End Sub
    End Function

    Public ReadOnly Dismiss As Action(Of Form) = Sub(f) f.Close()

    Public Function Find(Of T As Control)(ByVal parent As Control) As List(Of T)
        Dim found As New List(Of T)
        For Each c As Control In parent.Controls
            If TypeOf c Is T Then found.Add(CType(c, T))
            found.AddRange(Find(Of T)(c))
        Next
        Return found
    End Function

    ''' <summary>Writes a file under a new folder of the test's and returns its path.</summary>
    Public Function MakeFile(ByVal name As String, ByVal data() As Byte) As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "apxtest-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        File.WriteAllBytes(Path.Combine(dir, name), data)
        Return Path.Combine(dir, name)
    End Function
End Module
