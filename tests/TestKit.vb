' The tests share Application.StartupPath, Config.xml and port 80, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Reaches the forms' private members, and lays out and clears the program's folder.</summary>
Module TestKit
    Public ReadOnly Here As String = Application.StartupPath

    Public Function Field(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(target)
    End Function

    Public Function Run(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, args)
    End Function

    ''' <summary>Removes Config.xml, Versao\ and App.log beside the program.</summary>
    Public Sub ClearProgramFolder()
        File.Delete(Path.Combine(Here, "Config.xml"))
        File.Delete(Path.Combine(Here, "App.log"))
        If Directory.Exists(Path.Combine(Here, "Versao")) Then Directory.Delete(Path.Combine(Here, "Versao"), True)
    End Sub

    ''' <summary>Writes a copy of the app stand-in under each name into the folder.</summary>
    Public Sub PlaceApp(ByVal folder As String, ByVal ParamArray names() As String)
        Directory.CreateDirectory(folder)
        For Each name In names
            File.Copy(Path.Combine(Here, "App.exe"), Path.Combine(folder, name), True)
        Next
    End Sub

    Public Function ReadConfig() As List(Of ClsConfigs)
        Using reader As New StreamReader(Path.Combine(Here, "Config.xml"))
            Return CType(New Xml.Serialization.XmlSerializer(GetType(List(Of ClsConfigs))).Deserialize(reader), List(Of ClsConfigs))
        End Using
    End Function

    ''' <summary>Runs the action while a timer closes every other form, such as a message box it shows.</summary>
    Public Sub AnswerMessageBoxes(ByVal keep As Form, ByVal action As Action)
        Using closer As New Timer With {.Interval = 300}
            AddHandler closer.Tick, Sub()
                                        For Each open As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
                                            If open IsNot keep Then open.Close()
                                        Next
                                    End Sub
            closer.Start()
            action()
        End Using
    End Sub
End Module

''' <summary>Each test starts and ends with no Config.xml, Versao\ or App.log beside the program.</summary>
Public MustInherit Class ProgramFolderTest
    Implements IDisposable

    Protected Sub New()
        ClearProgramFolder()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ClearProgramFolder()
    End Sub
End Class

''' <summary>The update service stand-in (stubs/GestService) serving a new folder of installers on port 80.</summary>
Public Class StandIn
    Implements IDisposable

    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "installers-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly service As Process

    Public Sub New(ByVal ParamArray installers() As String)
        PlaceApp(Folder, installers)
        ' A connection kept alive to an earlier, stopped stand-in would hang the next call: keep none idle.
        Net.ServicePointManager.FindServicePoint(New Uri("http://127.0.0.1/")).MaxIdleTime = 0
        service = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(Here, "GestService.exe") & """ """ & Folder & """") With {.UseShellExecute = False})
        Dim started As DateTime = DateTime.Now
        Do
            Try
                Using probe As New Net.Sockets.TcpClient("127.0.0.1", 80)
                End Using
                Exit Do
            Catch ex As Net.Sockets.SocketException
                If DateTime.Now - started > TimeSpan.FromSeconds(30) Then Throw
                Threading.Thread.Sleep(200)
            End Try
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        service.Kill()
        service.WaitForExit()
        Directory.Delete(Folder, True)
    End Sub
End Class
