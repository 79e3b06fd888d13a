' Stand-in for the update and licence service, for running the launcher on this machine. It serves
' on http://127.0.0.1 port 80 the two operations the launcher calls, and the installers of the
' folder named on its command line. Start: mono GestService.exe FOLDER
Module Program
    Sub Main(ByVal args() As String)
        Dim service As New UpdateService(Path.GetFullPath(args(0)))
        Dim host As New ServiceHost(service)
        host.AddServiceEndpoint(GetType(IUpdateService), New BasicHttpBinding() With {.HostNameComparisonMode = HostNameComparisonMode.Exact}, "http://127.0.0.1/APIGestplus.GestService.svc")
        host.Open()
        Dim files As New HttpListener()
        files.Prefixes.Add("http://127.0.0.1:80/")
        files.Start()
        Console.WriteLine("Serving " & service.Folder & " on http://127.0.0.1/")
        Do
            service.SendInstaller(files.GetContext())
        Loop
    End Sub
End Module

<ServiceContract(Name:="IGestService", [Namespace]:="http://tempuri.org/")>
Public Interface IUpdateService
    <OperationContract(Action:="http://tempuri.org/IGestService/getVersionConfig", ReplyAction:="http://tempuri.org/IGestService/getVersionConfigResponse")>
    Function getVersionConfig(ByVal lstConfigs() As ClsConfigs) As GestVersion()

    <OperationContract(Action:="http://tempuri.org/IGestService/GetLicDraleLinInfo", ReplyAction:="http://tempuri.org/IGestService/GetLicDraleLinInfoResponse")>
    Function GetLicDraleLinInfo(ByVal licenca As String) As InformacoesLicencaDralelin
End Interface

<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single)>
Public Class UpdateService
    Implements IUpdateService

    Public ReadOnly Folder As String

    Public Sub New(ByVal folder As String)
        Me.Folder = folder
    End Sub

    ''' <summary>The installers of the folder, named as the launcher reads them: "GestPlus X.Y.Z.exe".</summary>
    Private Function Installers() As List(Of String)
        Dim names As New List(Of String)
        For Each file In Directory.GetFiles(Folder, "GestPlus *.exe")
            Dim name As String = Path.GetFileName(file)
            If Text.RegularExpressions.Regex.IsMatch(name, "^GestPlus \d+\.\d+\.\d+\.exe$") Then names.Add(name)
        Next
        Return names
    End Function

    Public Function getVersionConfig(ByVal lstConfigs() As ClsConfigs) As GestVersion() Implements IUpdateService.getVersionConfig
        Dim versions As New List(Of GestVersion)
        If lstConfigs IsNot Nothing AndAlso lstConfigs.Length > 0 Then
            For Each name In Installers()
                versions.Add(New GestVersion With {.Version = name, .DownloadAddress = "http://127.0.0.1/" & name})
            Next
        End If
        Return versions.ToArray()
    End Function

    ''' <summary>A licence check: this stand-in refuses every key.</summary>
    Public Function GetLicDraleLinInfo(ByVal licenca As String) As InformacoesLicencaDralelin Implements IUpdateService.GetLicDraleLinInfo
        Return New InformacoesLicencaDralelin With {.Error_Code = "1", .Error_Message = "Licence refused: this stand-in accepts no key."}
    End Function

    ''' <summary>Answers a GET of /NAME with that installer's bytes and length, or 404.</summary>
    Public Sub SendInstaller(ByVal context As HttpListenerContext)
        Dim name As String = Uri.UnescapeDataString(context.Request.Url.AbsolutePath.TrimStart("/"c))
        Using response As HttpListenerResponse = context.Response
            If Not Installers().Contains(name) Then
                response.StatusCode = 404
                Return
            End If
            Dim bytes() As Byte = File.ReadAllBytes(Path.Combine(Folder, name))
            response.ContentLength64 = bytes.Length
            response.OutputStream.Write(bytes, 0, bytes.Length)
        End Using
    End Sub
End Class
