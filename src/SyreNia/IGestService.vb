' Declares a WCF service contract that clients use to call a remote service over SOAP, one
' operation per method. Request and reply messages are matched to each operation by its Action and
' ReplyAction URIs. No state or call order is defined here; the interface only fixes the message
' names and the data types, which come from the LanroLio.SyreNia namespace.
Option Strict On
Option Explicit On


Namespace SyreNia
    
    ''' <summary>
    ''' The endpoint configuration finds this contract through ConfigurationName, so that string
    ''' must stay in step with the config even if the interface is renamed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="SyreNia.IGestService")>  _
    Public Interface IGestService
        
        ''' <summary>
        ''' Each Action must equal the server's exactly or the call is not dispatched; ReplyAction
        ''' is the same URI with "Response" appended, the request-reply pattern every operation here
        ''' follows.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IGestService/MakeLogin", ReplyAction:="http://tempuri.org/IGestService/MakeLoginResponse")>  _
        Function MakeLogin(ByVal Log As LanroLio.SyreNia.Login) As LanroLio.SyreNia.LogStatus
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IGestService/Get_Permissoes", ReplyAction:="http://tempuri.org/IGestService/Get_PermissoesResponse")>  _
        Function Get_Permissoes() As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IGestService/getVersion", ReplyAction:="http://tempuri.org/IGestService/getVersionResponse")>  _
        Function getVersion() As LanroLio.SyreNia.GestVersion
        
        ''' <summary>
        ''' Takes an array of ClsConfigs and returns an array of GestVersion, so calls in this
        ''' contract can send several items in one round trip.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IGestService/getVersionConfig", ReplyAction:="http://tempuri.org/IGestService/getVersionConfigResponse")>  _
        Function getVersionConfig(ByVal lstConfigs() As LanroLio.SyreNia.ClsConfigs) As LanroLio.SyreNia.GestVersion()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IGestService/Get_Modalidade", ReplyAction:="http://tempuri.org/IGestService/Get_ModalidadeResponse")>  _
        Function Get_Modalidade(ByVal id_cliente As Integer) As Integer
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IGestService/ProcessOld_Config", ReplyAction:="http://tempuri.org/IGestService/ProcessOld_ConfigResponse")>  _
        Function ProcessOld_Config(ByVal Link As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IGestService/GetLicDraleLinInfo", ReplyAction:="http://tempuri.org/IGestService/GetLicDraleLinInfoResponse")>  _
        Function GetLicDraleLinInfo(ByVal licenca As String) As LanroLio.SyreNia.InformacoesLicencaDralelin
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IGestService/GetEstadoLicencaDraleLin", ReplyAction:="http://tempuri.org/IGestService/GetEstadoLicencaDraleLinResponse")>  _
        Function GetEstadoLicencaDraleLin(ByVal id_cliente As Integer, ByVal licenca As String) As LanroLio.SyreNia.EstadoLicencaDraleLin
    End Interface
End Namespace
