Imports System.Reflection
Imports System.Xml.Linq
Imports Microsoft.Win32

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The sample installation (stubs/sample-install.sh) applied to this process's registry, and ways
''' to drive the program's windows: clicks, waits and answers to its message boxes.
''' </summary>
Public Module Helpers

    Public ReadOnly RepositoryRoot As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", ".."))
    Public ReadOnly SampleFolder As String = Path.Combine(Path.GetTempPath(), "vellatix-tests", "installation")
    Public ReadOnly ProgramFolder As String = Path.GetDirectoryName(GetType(VellaTix.frmMain).Assembly.Location)

    ''' <summary>
    ''' Lays out a fresh sample installation and gives this process its registry keys (Mono keeps
    ''' registry keys it has read in memory, so they are written through the registry API), with no
    ''' saved credentials, log or recovery points.
    ''' </summary>
    Public Sub InstallSample()
        Dim scratch As String = Path.Combine(Path.GetTempPath(), "vellatix-tests", "registry")
        Dim script As New ProcessStartInfo("bash", """" & Path.Combine(RepositoryRoot, "stubs", "sample-install.sh") & """ """ & SampleFolder & """") With {.UseShellExecute = False}
        script.EnvironmentVariables("MONO_REGISTRY_PATH") = scratch
        Using run As Process = Process.Start(script)
            run.WaitForExit()
            Assert.Equal(0, run.ExitCode)
        End Using

        Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\x-PLAN", False)
        Dim machine As String = Path.Combine(scratch, "LocalMachine")
        For Each file As String In Directory.GetFiles(machine, "values.xml", SearchOption.AllDirectories)
            Using key As RegistryKey = Registry.LocalMachine.CreateSubKey(Path.GetDirectoryName(file).Substring(machine.Length + 1).Replace("/", "\"))
                For Each value As XElement In XDocument.Load(file).Root.Elements("value")
                    key.SetValue(value.Attribute("name").Value, value.Value)
                Next
            End Using
        Next
        If File.Exists(Path.Combine(ProgramFolder, "logs.dat")) Then File.Delete(Path.Combine(ProgramFolder, "logs.dat"))
        If Directory.Exists(Path.Combine(ProgramFolder, "Recovery")) Then Directory.Delete(Path.Combine(ProgramFolder, "Recovery"), True)
    End Sub

    ''' <summary>Saves the credentials of the update server's sample user, as the settings page does.</summary>
    Public Sub SaveSampleCredentials()
        VellaTix.Rules.Options.Username = "MROSSI"
        VellaTix.Rules.Options.Password = "segreta"
    End Sub

    ''' <summary>Runs the action while the update server stand-in answers from its catalogue as edit changes it.</summary>
    Public Sub WithCatalogue(ByVal edit As Func(Of String, String), ByVal action As Action)
        Dim catalogue As String = Path.Combine(RepositoryRoot, "stubs", "UpdateServer", "catalogue.xml")
        Dim served As String = File.ReadAllText(catalogue)
        File.WriteAllText(catalogue, edit(served))
        Try
            action()
        Finally
            File.WriteAllText(catalogue, served)
        End Try
    End Sub

    ''' <summary>Opens the main window as the program does and waits for its start-up checks.</summary>
    Public Function StartProgram() As VellaTix.frmMain
        Dim form As New VellaTix.frmMain()
        form.Show()
        Pump()
        Return form
    End Function

    ''' <summary>Raises a control's click the way a user's click does.</summary>
    Public Sub Click(ByVal control As Control)
        If TypeOf control Is LinkLabel Then
            Invoke(control, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(CType(control, LinkLabel).Links(0)))
        Else
            Invoke(control, "OnClick", EventArgs.Empty)
        End If
        Pump()
    End Sub

    Private Sub Invoke(ByVal target As Object, ByVal method As String, ByVal argument As Object)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {argument})
    End Sub

    ''' <summary>
    ''' Handles window messages until the condition holds (at most a minute), then for a fifth of a
    ''' second more, so that what the program's worker threads still hand to the window is done.
    ''' </summary>
    Public Sub Pump(Optional ByVal condition As Func(Of Boolean) = Nothing)
        Dim deadline As Date = Now.AddMinutes(1)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(20)
            If Now > deadline Then Throw New TimeoutException("The program did not get there in a minute.")
        Loop Until condition Is Nothing OrElse condition()
        Dim settled As Date = Now.AddMilliseconds(200)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop Until Now > settled
    End Sub

    ''' <summary>The page that the main window shows now.</summary>
    Public Function ShownPage(Of T As Control)(ByVal form As VellaTix.frmMain) As T
        Return form.pnlBody.Controls.OfType(Of T)().Single()
    End Function

    ''' <summary>Opens the updates page, asks for the updates and waits for the list.</summary>
    Public Function CheckNow(ByVal form As VellaTix.frmMain) As VellaTix.CheckUpdate
        Click(form.btnCheck)
        Dim page As VellaTix.CheckUpdate = ShownPage(Of VellaTix.CheckUpdate)(form)
        Click(page.btnCheck)
        Pump(Function() page.btnCheck.Enabled)
        Return page
    End Function

    ''' <summary>
    ''' While alive, answers the message boxes that the program shows in turn with the answers given
    ''' (the last one for all that follow), and keeps their caption and text as "caption: text".
    ''' </summary>
    Public Class MessageBoxes
        Implements IDisposable

        Public ReadOnly Seen As New List(Of String)
        Private ReadOnly m_Answers As DialogResult()
        Private WithEvents m_Timer As New Timer With {.Interval = 50}

        Public Sub New(ByVal ParamArray answers As DialogResult())
            m_Answers = If(answers.Length > 0, answers, {DialogResult.Yes})
            m_Timer.Start()
        End Sub

        Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs) Handles m_Timer.Tick
            For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                If box.GetType().Name = "MessageBoxForm" AndAlso box.Visible AndAlso box.DialogResult = DialogResult.None Then
                    Dim text As String = box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box)
                    Seen.Add(box.Text & ": " & text)
                    box.DialogResult = m_Answers(Math.Min(Seen.Count, m_Answers.Length) - 1)
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            m_Timer.Dispose()
        End Sub
    End Class

End Module
