Imports LanroLio.SyreNia
Imports System.Xml
Imports System.Xml.Serialization
''' <summary>
''' Launcher form that updates the installed application before starting it. On load it reads the
''' newest installer version kept locally and asks the web service for the newest published one. If
''' they differ, it downloads and silently runs the new installer, then starts the program chosen by
''' the first command-line argument and ends the process.
''' </summary>
Public Class Main
    Private Result_Act As Boolean = False
    ''' <summary>
    ''' Records which stage of StartAct failed: 2 means no internet, 3 means the local version could
    ''' not be read and 4 means the online lookup failed. At 0 the load handler shows no message.
    ''' </summary>
    Private Stepp As Integer = 0
    Private SQL As SqlClient.SqlConnection
    ''' <summary>
    ''' Versions are kept as six-digit numbers of two digits each for major, minor and patch. For
    ''' example, 2.2.15 becomes "020215", which is 20215.
    ''' </summary>
    Private UserVersion As Integer = 0
    Private WebVersion As Integer = 0
    ''' <summary>
    ''' Download address of the chosen online version. Its last "/" segment becomes the local
    ''' installer file name.
    ''' </summary>
    Private WebFile As String = ""

    ''' <summary>
    ''' WithEvents lets the two handlers at the end of the class drive ProgressBar1 from the
    ''' downloader's events.
    ''' </summary>
    Dim WithEvents DWN As New WebFileDownloader

    Private API_GESTPLUS_51_URL_HTTP As String = "http://loginapi.storeportal.example/APIGestplus.GestService.svc"
    Private API_GESTPLUS_51_URL_HTTPS As String = "https://loginapi.storeportal.example/APIGestplus.GestService.svc"

    Private API_GESTPLUS_51_URL_HTTP_zenberix As String = "http://loginapi.fieldsales.example/APIGestplus.GestService.svc"
    Private API_GESTPLUS_51_URL_HTTPS_zenberix As String = "https://loginapi.fieldsales.example/APIGestplus.GestService.svc"

    Private Sub Main_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Under Mono a form shown from its own Load stays unmapped unless it is hidden first.
        Me.Hide()
        Me.Show()
        Me.Visible = True
        Dim App As String = ""
        ' With no argument the launcher behaves as in sales mode. Otherwise the first argument
        ' picks the target program.
        If My.Application.CommandLineArgs.Count = 0 Then
            App = "vendas"
        Else
            App = My.Application.CommandLineArgs.Item(0)
        End If

        Application.DoEvents()

        If System.IO.File.Exists(Application.StartupPath & "\Config.xml") = False Then

            ' The dialog is modal, so the update check waits for first-run setup. GetInfoOnline
            ' still copes if Config.xml is missing afterwards.
            New_Installation.ShowDialog()

        End If


        StartAct()

        ' Cases 1, 3 and 4 end the process. Case 2 (offline) only warns, then falls through and
        ' launches the installed program without updating.
        If Result_Act = False Then
            Select Case Stepp
                Case 1
                    MsgBox("Erro ao ligar a Base de dados")
                    End
                Case 2
                    MsgBox("Erro ao Conecção a internet")
                Case 3
                    MsgBox("Erro ao carregar Informações")
                    End
                Case 4
                    MsgBox("Erro no Download!")
                    End
            End Select

        End If


        Dim tmpStartProc As New ProcessStartInfo
        ' The default also covers unrecognised arguments, which neither Select case changes.
        tmpStartProc.FileName = Application.StartupPath & "\Gestplus.exe"

        Select Case App.ToUpper

            Case Is = "VENDAS"

                tmpStartProc.FileName = Application.StartupPath & "\Gestplus.exe"

            Case "REST", "POS"

                tmpStartProc.FileName = Application.StartupPath & "\GestplusRest.exe"


        End Select

        If System.IO.File.Exists(tmpStartProc.FileName) Then
            Process.Start(tmpStartProc)
        Else

            ' Fallback to a fixed install folder. An unrecognised argument keeps the startup-path
            ' name that already failed the check, so it ends at the message.
            Select Case App.ToUpper
                Case Is = "VENDAS"
                    tmpStartProc.FileName = "C:\Branevan\Gestplus Vendas.exe"
                Case "REST", "POS"
                    tmpStartProc.FileName = "C:\Branevan\GestplusRest.exe"


            End Select
            If System.IO.File.Exists(tmpStartProc.FileName) Then
                Process.Start(tmpStartProc)
            Else
                MsgBox("Estimado Cliente," & vbNewLine & vbNewLine & "É necessário efetuar os updates antes de iniciar a aplicação.", MsgBoxStyle.Information, "Gestplus")

            End If
        End If

        End

    End Sub

    ''' <summary>
    ''' Reachability test: a TCP connection to port 80 on the host named in app settings. Any
    ''' exception counts as offline.
    ''' </summary>
    Private Function ConnectionExists() As Boolean
        Try
            Dim objTCPClient As New System.Net.Sockets.TcpClient(System.Configuration.ConfigurationManager.AppSettings("ConnectionTestHost"), 80)
            objTCPClient.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Always returns True and does no connection work.
    ''' </summary>
    Private Function OpenConn() As Boolean

        Return True


    End Function

    ''' <summary>
    ''' Scans the Versao folder for installer files and keeps the highest version found in
    ''' UserVersion. A missing folder leaves 0, which differs from any published version and so
    ''' forces an update. A name without at least three dot-separated parts makes indexing throw,
    ''' which returns False.
    ''' </summary>
    Private Function GetInfoUser() As Boolean
        Try

            UserVersion = 0
            If System.IO.Directory.Exists(Application.StartupPath & "\Versao\") Then
                For Each fname In System.IO.Directory.GetFiles(Application.StartupPath & "\Versao\", "GestPlus*.exe")
                    Dim tmpinfo As New System.IO.FileInfo(fname)
                    Dim Version As String = tmpinfo.Name.ToUpper
                    Dim Versao As Integer = 0
                    Version = Version.Replace("GESTPLUS ", "")
                    Version = Version.Replace(".EXE", "")
                    Dim tmpver() As String = Version.Split(".")
                    Version = tmpver(0).PadLeft(2, "0") & tmpver(1).PadLeft(2, "0") & tmpver(2).PadLeft(2, "0")
                    Versao = CInt(Version)
                    If Versao > UserVersion Then
                        UserVersion = Versao
                    End If
                Next
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads the customer configs from Config.xml, sends them to getVersionConfig and keeps the
    ''' entry with the highest patch number. The chosen version goes into WebVersion and its
    ''' download address into WebFile. Any failure, including an empty result that leaves Web as
    ''' Nothing, returns False.
    ''' </summary>
    Private Function GetInfoOnline() As Boolean
        Try
            WebVersion = 0
            Dim WebService As New GestServiceClient
            Dim clientes As New List(Of SyreNia.ClsConfigs)
            If System.IO.File.Exists(Application.StartupPath & "\Config.xml") Then
                Using reader As New System.IO.StreamReader(Application.StartupPath & "\Config.xml")
                    Dim xs As XmlSerializer = New XmlSerializer(clientes.GetType)
                    clientes = CType(xs.Deserialize(reader), List(Of SyreNia.ClsConfigs))
                End Using
            Else
                ' Without Config.xml, a single demo config is sent. Its ID depends on which of the
                ' two endpoint addresses the service client is configured with.
                Dim t As New ClsConfigs
                t.ID_Config = 0
                t.Type = 0
                t.Descricao = "Demo Gestplus"
                t.Contribuinte = "0"
                If WebService.Endpoint.Address.ToString = API_GESTPLUS_51_URL_HTTP Or WebService.Endpoint.Address.ToString = API_GESTPLUS_51_URL_HTTPS Then
                    t.ID = 26404
                Else
                    t.ID = 2
                End If


                clientes.Add(t)
            End If

            Dim Data As List(Of GestVersion)
            Dim Web As GestVersion = Nothing
            Data = WebService.getVersionConfig(clientes.ToArray).ToList


            ' The first item seeds Web, and items with an empty Version are ignored. Only the
            ' third component is compared, so 2.2.15 beats 2.2.9 but a higher major or minor
            ' number alone never wins. A malformed item is skipped by the empty Catch.
            For Each item In Data
                Try
                    If Web Is Nothing Then
                        Web = item
                    End If
                    If item.Version <> "" Then

                        If CInt(item.Version.Split(".")(2)) > CInt(Web.Version.Split(".")(2)) Then
                            Web = item
                        End If
                    End If


                Catch ex As Exception

                End Try
            Next
            Dim Version As String = Web.Version.ToUpper
            Version = Version.Replace("GESTPLUS ", "")
            Version = Version.Replace(".EXE", "")
            Dim tmpver() As String = Version.Split(".")
            Version = tmpver(0).PadLeft(2, "0") & tmpver(1).PadLeft(2, "0") & tmpver(2).PadLeft(2, "0")
            WebVersion = CInt(Version)
            WebFile = Web.DownloadAddress
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs the checks in order and stops at the first failure, setting Stepp. Result_Act is only
    ''' ever set to False here.
    ''' </summary>
    Private Sub StartAct()


        ProgressBar1.Maximum = 100
        info.Text = "A obter Informação da Empresa..."
        ProgressBar1.Value = 25
        Application.DoEvents()
        If GetInfoUser() = False Then
            Stepp = 3
            Result_Act = False
            Exit Sub

        End If

        info.Text = "A verificar a conecção à Internet..."
        ProgressBar1.Value = 75
        Application.DoEvents()
        If ConnectionExists() = False Then
            Stepp = 2
            Result_Act = False
            Exit Sub
        End If
        info.Text = "A obter Informação Online..."
        ProgressBar1.Value = 100
        Application.DoEvents()

        If GetInfoOnline() = False Then
            Stepp = 4
            Result_Act = False
            Exit Sub
        End If
        ' Any difference triggers an update, not only an older local version.
        If UserVersion <> WebVersion Then

            If MsgBox("As atualizações são necessárias e obrigatórias ,estas podem conter correcções da aplicação e como novas funcionalidades ou decorrentes de nova legislação." & vbNewLine & vbNewLine & _
                   "A não atualização pode implicar funcionamento inadequado e até fora de legislação da Autoridade Aduaneira." & vbNewLine & vbNewLine & _
                   "Necessita de encerrar todas a(s) aplicações Gestplus e premir o botão sim para que a actualização decorra normalmente.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Gestplus 2.2") = MsgBoxResult.No Then
                ' Declining leaves Stepp at 0, so the load handler continues silently to the
                ' launch.
                Exit Sub
            End If

            info.Text = "A encerrar Processos Abertos..."
            Application.DoEvents()
            ' Running copies are killed first so the installer can replace their files.
            EncerraProcessos()
            info.Text = "A iniciar o Download da Actualização..."
            ProgressBar1.Value = 0
            Application.DoEvents()
            ' Versao is emptied and recreated, so afterwards it holds only the new installer.
            ' GetInfoUser reads that file as the local version on the next run.
            If System.IO.Directory.Exists(Application.StartupPath & "\Versao\") = False Then
                System.IO.Directory.CreateDirectory(Application.StartupPath & "\Versao\")
            Else
                System.IO.Directory.Delete(Application.StartupPath & "\Versao\", True)
                System.IO.Directory.CreateDirectory(Application.StartupPath & "\Versao\")

            End If

            Dim FiletoDown As String = WebFile.Split("/")(WebFile.Split("/").Length - 1)
            ' The following steps start the file at once, so it must be fully written when this
            ' call returns.
            DWN.DownloadFileWithProgress(WebFile, Application.StartupPath & "\Versao\" & FiletoDown)


            info.Text = "A instalar a Atualização da aplicação..."
            ProgressBar1.Value = 0
            Application.DoEvents()
            Dim tmpStartProc As New ProcessStartInfo
            tmpStartProc.FileName = Application.StartupPath & "\Versao\" & FiletoDown
            ' Passes a silent-install switch. With UseShellExecute False the file is started
            ' directly as a process.
            tmpStartProc.Arguments = "/verysilent"
            info.Text = "A instalar a Atualização da aplicação..."
            ProgressBar1.Value = 50
            Application.DoEvents()
            tmpStartProc.UseShellExecute = False
            tmpStartProc.CreateNoWindow = True
            Dim tmpProcess As Process = System.Diagnostics.Process.Start(tmpStartProc)
            ' Blocks the UI thread until the installer exits.
            tmpProcess.WaitForExit()
            ' A failed install removes the installer. GetInfoUser then no longer counts that
            ' version, and the next run retries the update.
            If tmpProcess.ExitCode <> 0 Then System.IO.File.Delete(tmpStartProc.FileName)


            info.Text = "A instalar a Atualização da aplicação..."
            ProgressBar1.Value = 100
            Application.DoEvents()


        End If

    End Sub

    ''' <summary>
    ''' Kills every process under any of the four program names, covering both launch targets and
    ''' their other builds. Names are given without ".exe", as GetProcessesByName expects.
    ''' </summary>
    Private Sub EncerraProcessos()

        Dim pp As Process() = System.Diagnostics.Process.GetProcessesByName("Gestplus Vendas")
        For Each p As Process In pp
            p.Kill()
        Next
        pp = System.Diagnostics.Process.GetProcessesByName("Gestplus POS")
        For Each p As Process In pp
            p.Kill()
        Next
        pp = System.Diagnostics.Process.GetProcessesByName("Gestplus")
        For Each p As Process In pp
            p.Kill()
        Next
        pp = System.Diagnostics.Process.GetProcessesByName("GestplusRest")
        For Each p As Process In pp
            p.Kill()
        Next

    End Sub


    ''' <summary>
    ''' Returns the first column of the first row as text, or "" when the query returns no rows.
    ''' </summary>
    Function SelectSqlText(ByVal str As String) As String
        Dim strResult As String
        Dim dt As DataSet
        dt = getDataset(str)
        If dt.Tables(0).Rows.Count = 0 Then
            strResult = ""
        Else
            strResult = dt.Tables(0).Rows(0).Item(0).ToString
        End If
        Return strResult
    End Function

    ''' <summary>
    ''' Fills a new DataSet through the shared SQL connection. OpenSQL opens it first, and it stays
    ''' open afterwards for later calls.
    ''' </summary>
    Public Function getDataset(ByVal strsql As String) As DataSet
        Dim data As New DataSet
        Dim tmpadapter As New SqlClient.SqlDataAdapter(strsql, SQL)
        OpenSQL()
        tmpadapter.Fill(data)
        Return data
    End Function

    ''' <summary>
    ''' Does nothing if the connection is already open, so repeated calls are harmless.
    ''' </summary>
    Public Sub OpenSQL()
        If SQL.State = ConnectionState.Open Then Exit Sub
        SQL.Open()
    End Sub


    Private Sub DWN_AmountDownloadedChanged(ByVal iNewProgress As Long) Handles DWN.AmountDownloadedChanged

        ' Progress is in bytes. This relies on FileDownloadSizeObtained having set Maximum first,
        ' because ProgressBar rejects a Value above Maximum. Counts beyond Integer range would
        ' overflow CInt.
        ProgressBar1.Value = CInt(iNewProgress)

    End Sub

    Private Sub DWN_FileDownloadSizeObtained(ByVal iFileSize As Long) Handles DWN.FileDownloadSizeObtained

        ' Switches the bar's scale from the 0–100 steps to the file size in bytes.
        ProgressBar1.Maximum = CInt(iFileSize)

    End Sub

End Class
