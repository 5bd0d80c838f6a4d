' Declares the SOAP service contract that WCF clients use to call the inventory service. Each
' operation sends one request message type and gets back its matching response type. The SOAP
' Action header on each call tells the server which operation to run. No state is kept here, and
' the calls need no particular order.
Option Strict On
Option Explicit On

Imports System

Namespace LanraVio
    
    ''' <summary>
    ''' ConfigurationName is the key used to find the endpoint entry in the application config, so
    ''' renaming it means the config's contract attribute must change to match.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="LanraVio.LanraVioSoap")>  _
    Public Interface LanraVioSoap
        
        ''' <summary>
        ''' The Action string must match what the server dispatches on exactly, or the call fails.
        ''' ReplyAction "*" makes the client accept a reply with any action header.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/RapidInv_Validate", ReplyAction:="*")>  _
        Function RapidInv_Validate(ByVal request As Rapid_Inventory.LanraVio.RapidInv_ValidateRequest) As Rapid_Inventory.LanraVio.RapidInv_ValidateResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/RapidInv_Validate_Surrender", ReplyAction:="*")>  _
        Function RapidInv_Validate_Surrender(ByVal request As Rapid_Inventory.LanraVio.RapidInv_Validate_SurrenderRequest) As Rapid_Inventory.LanraVio.RapidInv_Validate_SurrenderResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/RapidInv_GetCode", ReplyAction:="*")>  _
        Function RapidInv_GetCode(ByVal request As Rapid_Inventory.LanraVio.RapidInv_GetCodeRequest) As Rapid_Inventory.LanraVio.RapidInv_GetCodeResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/RapidInv_Surrender", ReplyAction:="*")>  _
        Function RapidInv_Surrender(ByVal request As Rapid_Inventory.LanraVio.RapidInv_SurrenderRequest) As Rapid_Inventory.LanraVio.RapidInv_SurrenderResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/RapidInv_Register", ReplyAction:="*")>  _
        Function RapidInv_Register(ByVal request As Rapid_Inventory.LanraVio.RapidInv_RegisterRequest) As Rapid_Inventory.LanraVio.RapidInv_RegisterResponse
        
        ''' <summary>
        ''' Unlike the other operations, this one takes no request message and returns a plain Date.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/TodayDate", ReplyAction:="*")>  _
        Function TodayDate() As Date
    End Interface
    
End Namespace
