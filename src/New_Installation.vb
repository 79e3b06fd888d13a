' Checks a license key with a remote service client, then writes the database name and client id
' that the service returns into a Config.xml file in the application's startup folder. The two
' buttons must be used in order. Validating fills the labels and enables the confirm button, and
' confirming serializes those label values. The SQL helpers share the one SqlConnection field:
' each opens it only when needed and leaves it open until CloseSQL is called.
Imports System.Data.SqlClient
Imports System.Xml
Imports System.Xml.Serialization
Imports System.IO

Public Class New_Installation
    Public SQL As New SqlConnection
    Private Sub txtvalidar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtvalidar.Click
        ' Trimming keeps pasted leading or trailing whitespace out of the key sent to the service.
        Dim lic As String = txtlic.Text.Trim

        Dim infolic As SyreNia.InformacoesLicencaDralelin
        Dim Ges As New SyreNia.GestServiceClient()
        infolic = Ges.GetLicDraleLinInfo(lic)

        ' Only an empty error code counts as success. The labels then carry the values that
        ' confirm will persist, and the validate button is disabled so the same key is not checked
        ' twice.
        If infolic.Error_Code = "" Then
            lbldatabase.Text = infolic.databasename
            lblid.Text = infolic.id_cliente
            txtvalidar.Enabled = False
            txtconfirmar.Enabled = True
        Else
            MsgBox("Licença Inválida")
        End If


    End Sub

    Private Sub txtconfirmar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtconfirmar.Click
        ' Disabled while the file is written so a second click cannot start another write.
        txtconfirmar.Enabled = False
        Dim ListaConfig As New List(Of SyreNia.ClsConfigs)
        Dim config As New SyreNia.ClsConfigs

        ' The list holds a single entry. Serializing a list rather than one object makes the XML
        ' root a list element.
        config.ID_Config = 1
        config.Descricao = lbldatabase.Text
        config.Contribuinte = "0"
        config.ID = lblid.Text

        ListaConfig.Add(config)

        ' StreamWriter creates the file or overwrites an existing Config.xml.
        Dim XML_Stream As New StreamWriter(Application.StartupPath & "\Config.xml")
        Dim x As New XmlSerializer(ListaConfig.GetType)

        x.Serialize(XML_Stream, ListaConfig)
        XML_Stream.Close()
        txtconfirmar.Enabled = True
        Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Process.Start("http://www.registo-licencas.example/inscricao.aspx")
    End Sub

    ''' <summary>
    ''' Leaves the connection open after executing; CloseSQL must be called to release it.
    ''' </summary>
    Sub executeQuery(ByVal StrSql As String)
        Dim SQLLocal As New SqlCommand(StrSql, SQL)
        OpenSQL()
        SQLLocal.ExecuteNonQuery()
    End Sub

    Sub OpenSQL()
        If SQL.State <> ConnectionState.Open Then
            SQL.Open()
        End If

    End Sub

    Sub CloseSQL()
        If SQL.State <> ConnectionState.Closed Then
            SQL.Close()
        End If

    End Sub

    ''' <summary>
    ''' Returns the first column of the first row as text. No rows, or a cell that converts to empty
    ''' text (DBNull.ToString gives ""), both yield no_record_value.
    ''' </summary>
    Function SelectSqlText(ByVal str As String, Optional ByVal no_record_value As String = "") As String

        Dim Texto As String = ""

        Dim Ds As DataSet = getDataset(str)

        If Ds.Tables(0).Rows.Count = 0 Then
            Texto = no_record_value
        Else
            Texto = Ds.Tables(0).Rows(0)(0).ToString

        End If

        If Texto = "" Then Texto = no_record_value

        Return Texto

    End Function


    ''' <summary>
    ''' The connection is opened before Fill, so SqlDataAdapter leaves it open afterwards instead of
    ''' closing it.
    ''' </summary>
    Function getDataset(ByVal strsql As String) As DataSet

        getDataset = New DataSet
        Dim da As New SqlDataAdapter(strsql, SQL)
        OpenSQL()
        da.Fill(getDataset)


    End Function

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            Const CS_NOCLOSE As Integer = &H200
            ' Adding CS_NOCLOSE to the window class style disables the window's close command, so
            ' the form is closed through its own buttons.
            cp.ClassStyle = cp.ClassStyle Or CS_NOCLOSE
            Return cp
        End Get
    End Property

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Closes without writing any configuration.
        Me.Close()
    End Sub
End Class
