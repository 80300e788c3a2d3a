Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the tool as the program does, on the stand-in host, with the settings files put in
''' place as an installer would; answers the modal windows a job opens.
''' </summary>
Public Module TestHost

    Public ReadOnly Root As String = IO.Path.Combine(IO.Path.GetTempPath(), "ledtool-tests")

    ''' <summary>
    ''' %SystemDrive%\_LED_Tool_\Assinaturas.Xml and %TEMP%\LedToolColors.xml, fresh for each test.
    ''' </summary>
    Public ReadOnly Property SettingsPath As String
        Get
            Return IO.Path.Combine(Root, "_LED_Tool_", "Assinaturas.Xml")
        End Get
    End Property

    Public Sub PlaceFiles()
        Environment.SetEnvironmentVariable("SystemDrive", Root)
        Environment.SetEnvironmentVariable("TEMP", Root)
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(SettingsPath))
        Dim shipped As String = AppDomain.CurrentDomain.BaseDirectory
        IO.File.Copy(IO.Path.Combine(shipped, "Assinaturas.Xml"), SettingsPath, True)
        IO.File.Copy(IO.Path.Combine(shipped, "LedToolColors.xml"), IO.Path.Combine(Root, "LedToolColors.xml"), True)
    End Sub

    ''' <summary>
    ''' The host, as the start makes it.
    ''' </summary>
    Public Function StartHost() As Corel.Interop.CorelDRAW.Application
        PlaceFiles()
        Globals.CorelApp = CreateObject("CorelDRAW.Application")
        Return Globals.CorelApp
    End Function

    ''' <summary>
    ''' frmMain created and shown as the program does; the messages its Load shows are answered.
    ''' </summary>
    Public Function StartMain(Optional ByRef loadMessages As List(Of String) = Nothing) As frmMain
        StartHost()
        Dim f As New frmMain
        loadMessages = Answer(Sub() f.Show())
        Return f
    End Function

    ''' <summary>
    ''' Runs the action. Each modal window it opens is answered from a timer: by reply when given,
    ''' otherwise with OK. Returns the texts the windows showed (a message box's message, else
    ''' the window's title).
    ''' </summary>
    Public Function Answer(ByVal action As Action, Optional ByVal reply As Action(Of Form) = Nothing) As List(Of String)
        Dim shown As New List(Of String)
        Dim answered As New List(Of Form)
        Dim t As New Timer With {.Interval = 30}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.Modal AndAlso Not answered.Contains(f) Then
                                       answered.Add(f)
                                       Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                       shown.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                                       If reply Is Nothing Then f.DialogResult = DialogResult.OK Else reply(f)
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return shown
    End Function

    ''' <summary>
    ''' Selects the page's first shape and presses run, twice, then presses undo once.
    ''' </summary>
    Public Sub RunTwiceUndoOnce(ByVal run As Button, ByVal undo As Button)
        For i = 1 To 2
            CorelApp.ActivePage.Shapes(1).CreateSelection()
            Answer(Sub() run.PerformClick())
        Next
        undo.PerformClick()
    End Sub

    ''' <summary>
    ''' Runs open, which shows a dialog of type T, and runs work on that dialog from its own message
    ''' loop, then closes it; every other modal window is answered with OK. Returns the texts shown.
    ''' </summary>
    Public Function OnDialog(Of T As Form)(ByVal open As Action, ByVal work As Action(Of T)) As List(Of String)
        Dim failed As Exception = Nothing
        Dim shown = Answer(open,
                           Sub(w)
                               If TypeOf w Is T Then
                                   w.BeginInvoke(Sub()
                                                     Try
                                                         work(DirectCast(w, T))
                                                     Catch ex As Exception
                                                         failed = ex
                                                     End Try
                                                     w.Close()
                                                 End Sub)
                               Else
                                   w.DialogResult = DialogResult.OK
                               End If
                           End Sub)
        If failed IsNot Nothing Then Throw failed
        Return shown
    End Function

End Module
