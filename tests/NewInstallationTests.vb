''' <summary>The first-run dialog: licence data, a refused licence and demo mode.</summary>
Public Class NewInstallationTests
    Inherits ProgramFolderTest

    <Fact>
    Public Sub ConfirmWritesTheLicensedDatabaseAndCustomerToConfigXml()
        Using dialog As New New_Installation()
            ' As txtvalidar_Click leaves the dialog when the service accepts a licence.
            dialog.lbldatabase.Text = "LOJA_CENTRAL"
            ' The label text becomes the numeric ID, 4711, in Config.xml.
            dialog.lblid.Text = "4711"
            dialog.txtvalidar.Enabled = False
            dialog.txtconfirmar.Enabled = True

            ' Run passes the sender and EventArgs on to the click handler.
            Run(dialog, "txtconfirmar_Click", dialog.txtconfirmar, EventArgs.Empty)
        End Using

        Dim configs As List(Of ClsConfigs) = ReadConfig()
        Assert.Equal(1, configs.Count)
        Assert.Equal(1, configs(0).ID_Config)
        Assert.Equal("LOJA_CENTRAL", configs(0).Descricao)
        Assert.Equal(4711, configs(0).ID)
    End Sub

    <Fact>
    Public Sub RefusedLicenceKeepsConfirmDisabled()
        Using service As New StandIn(), dialog As New New_Installation()
            dialog.Show()
            dialog.txtlic.Text = "ANY-KEY"
            ' The timer closes the refusal's message box, so the click returns.
            AnswerMessageBoxes(dialog, Sub() Run(dialog, "txtvalidar_Click", dialog.txtvalidar, EventArgs.Empty))

            Assert.False(dialog.txtconfirmar.Enabled)
            Assert.True(dialog.txtvalidar.Enabled)
            Assert.Equal("", dialog.lbldatabase.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DemoModeClosesWithoutConfigXml()
        Using dialog As New New_Installation()
            dialog.Show()
            Run(dialog, "Button1_Click", dialog.Button1, EventArgs.Empty)

            Assert.False(dialog.Visible)
        End Using
        ' This is checked after the dialog is disposed but before the base class clears the
        ' folder.
        Assert.False(File.Exists(Path.Combine(Here, "Config.xml")))
    End Sub
End Class
