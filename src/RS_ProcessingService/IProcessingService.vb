' Declares the client-side WCF contract for the processing service, with fourteen operations that
' each send one request object and return one response object. A channel or client proxy built on
' the interface turns each call into a SOAP message whose Action header tells the server which
' operation to run. The operations share no state, and the interface imposes no call order. Every
' operation declares the same ServiceFault detail type, so a client can handle server-side
' failures from all of them in one place.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace RS_ProcessingService
    
    ''' <summary>
    ''' The ConfigurationName is the contract name an endpoint in the client configuration must
    ''' give. If the two differ, WCF cannot find an endpoint for this interface when the proxy is
    ''' created.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="RS_ProcessingService.IProcessingService")>  _
    Public Interface IProcessingService
        
        ''' <summary>
        ''' The server uses the Action string to pick the method it runs, so it must match the
        ''' server's string exactly. A mismatch gets an ActionNotSupported fault, not a call. The
        ''' reply action is the request action with "Response" added.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IProcessingService/ImportUnitPrices", ReplyAction:="http://tempuri.org/IProcessingService/ImportUnitPricesResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/IProcessingService/ImportUnitPricesServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/URServer"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ImportUnitPrices(ByVal request As URServiceRef.RS_ProcessingService.ImportUnitPricesRequest) As URServiceRef.RS_ProcessingService.ImportUnitPricesResponse
        
        ''' <summary>
        ''' The fault contract maps a server fault whose detail is ServiceFault, under the given
        ''' Name and Namespace, to FaultException(Of ServiceFault). Its Detail property then carries
        ''' the fault data. Faults with no declared detail arrive as plain FaultException.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IProcessingService/GenerateIncomeDistribution", ReplyAction:="http://tempuri.org/IProcessingService/GenerateIncomeDistributionResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/IProcessingService/GenerateIncomeDistributionServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/URServer"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GenerateIncomeDistribution(ByVal request As URServiceRef.RS_ProcessingService.GenerateIncomeDistributionRequest) As URServiceRef.RS_ProcessingService.GenerateIncomeDistributionResponse
        
        ''' <summary>
        ''' With XmlSerializerFormat, the request and response types are written and read by
        ''' XmlSerializer rather than DataContractSerializer. Renaming or retyping their public
        ''' members therefore changes the XML on the wire.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IProcessingService/ReverseUnitTrn", ReplyAction:="http://tempuri.org/IProcessingService/ReverseUnitTrnResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/IProcessingService/ReverseUnitTrnServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/URServer"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ReverseUnitTrn(ByVal request As URServiceRef.RS_ProcessingService.ReverseUnitTrnRequest) As URServiceRef.RS_ProcessingService.ReverseUnitTrnResponse
        
        ''' <summary>
        ''' SupportFaults:=true makes XmlSerializer handle the ServiceFault detail too. Without it,
        ''' the detail would go through DataContractSerializer and might not match the fault shape
        ''' this contract declares.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IProcessingService/AccountByFundProcess", ReplyAction:="http://tempuri.org/IProcessingService/AccountByFundProcessResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/IProcessingService/AccountByFundProcessServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/URServer"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function AccountByFundProcess(ByVal request As URServiceRef.RS_ProcessingService.AccountByFundProcessRequest) As URServiceRef.RS_ProcessingService.AccountByFundProcessResponse
        
        ''' <summary>
        ''' The call is synchronous: it blocks the calling thread until a reply, a declared fault or
        ''' a communication exception arrives. Each call carries only what its request object holds.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IProcessingService/AgentAccountProcess", ReplyAction:="http://tempuri.org/IProcessingService/AgentAccountProcessResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/IProcessingService/AgentAccountProcessServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/URServer"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function AgentAccountProcess(ByVal request As URServiceRef.RS_ProcessingService.AgentAccountProcessRequest) As URServiceRef.RS_ProcessingService.AgentAccountProcessResponse
        
        ''' <summary>
        ''' Like the others, this operation has its own fault action, made by adding
        ''' "ServiceFaultFault" to the request action. The fault Name and Namespace are the same
        ''' across all operations.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IProcessingService/UnitOrderProcessing", ReplyAction:="http://tempuri.org/IProcessingService/UnitOrderProcessingResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/IProcessingService/UnitOrderProcessingServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/URServer"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function UnitOrderProcessing(ByVal request As URServiceRef.RS_ProcessingService.UnitOrderProcessingRequest) As URServiceRef.RS_ProcessingService.UnitOrderProcessingResponse
        
        ''' <summary>
        ''' The contract carries no session or ordering rule. Any sequence among MonthEndRecalc,
        ''' MonthEndExecution and the other operations is left to the caller and the server; this
        ''' interface does not enforce one.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IProcessingService/MonthEndRecalc", ReplyAction:="http://tempuri.org/IProcessingService/MonthEndRecalcResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/IProcessingService/MonthEndRecalcServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/URServer"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function MonthEndRecalc(ByVal request As URServiceRef.RS_ProcessingService.MonthEndRecalcRequest) As URServiceRef.RS_ProcessingService.MonthEndRecalcResponse
        
        ''' <summary>
        ''' SODEODProcess gets a response type separate from every other operation, so its reply
        ''' fields can change without touching the other messages.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IProcessingService/SODEODProcess", ReplyAction:="http://tempuri.org/IProcessingService/SODEODProcessResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/IProcessingService/SODEODProcessServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/URServer"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function SODEODProcess(ByVal request As URServiceRef.RS_ProcessingService.SODEODProcessRequest) As URServiceRef.RS_ProcessingService.SODEODProcessResponse
        
        ''' <summary>
        ''' A fault from this operation leaves the proxy channel usable only if the fault was
        ''' declared. An undeclared exception on a session channel can fault the channel, and it
        ''' must then be aborted and recreated.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IProcessingService/FundSwitchProcess", ReplyAction:="http://tempuri.org/IProcessingService/FundSwitchProcessResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/IProcessingService/FundSwitchProcessServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/URServer"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function FundSwitchProcess(ByVal request As URServiceRef.RS_ProcessingService.FundSwitchProcessRequest) As URServiceRef.RS_ProcessingService.FundSwitchProcessResponse
        
        ''' <summary>
        ''' The request parameter is typed with its full namespace path, like every parameter here.
        ''' Renaming the namespace therefore means updating each signature as well as the type
        ''' definitions.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IProcessingService/UnitTransferProcess", ReplyAction:="http://tempuri.org/IProcessingService/UnitTransferProcessResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/IProcessingService/UnitTransferProcessServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/URServer"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function UnitTransferProcess(ByVal request As URServiceRef.RS_ProcessingService.UnitTransferProcessRequest) As URServiceRef.RS_ProcessingService.UnitTransferProcessResponse
        
        ''' <summary>
        ''' GetAccountByFundProcess has its own Action and message types, separate from
        ''' AccountByFundProcess. Its requests go to a different server method even though the names
        ''' are alike.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IProcessingService/GetAccountByFundProcess", ReplyAction:="http://tempuri.org/IProcessingService/GetAccountByFundProcessResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/IProcessingService/GetAccountByFundProcessServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/URServer"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetAccountByFundProcess(ByVal request As URServiceRef.RS_ProcessingService.GetAccountByFundProcessRequest) As URServiceRef.RS_ProcessingService.GetAccountByFundProcessResponse
        
        ''' <summary>
        ''' The response is read by XmlSerializer. Elements the response type does not declare are
        ''' skipped silently, and declared members with no matching element keep their default
        ''' values.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IProcessingService/MonthEndExecution", ReplyAction:="http://tempuri.org/IProcessingService/MonthEndExecutionResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/IProcessingService/MonthEndExecutionServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/URServer"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function MonthEndExecution(ByVal request As URServiceRef.RS_ProcessingService.MonthEndExecutionRequest) As URServiceRef.RS_ProcessingService.MonthEndExecutionResponse
        
        ''' <summary>
        ''' Both the request Action and the ReplyAction take part in message matching. A reply whose
        ''' action differs from this ReplyAction makes the client raise a protocol error rather than
        ''' return a response.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IProcessingService/RollTransactionCost", ReplyAction:="http://tempuri.org/IProcessingService/RollTransactionCostResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/IProcessingService/RollTransactionCostServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/URServer"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function RollTransactionCost(ByVal request As URServiceRef.RS_ProcessingService.RollTransactionCostRequest) As URServiceRef.RS_ProcessingService.RollTransactionCostResponse
        
        ''' <summary>
        ''' This is the last of the fourteen operations. A new operation must follow the same
        ''' pattern: an OperationContract with unique actions, the shared ServiceFault contract and
        ''' XmlSerializerFormat with faults supported.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IProcessingService/ChangeAgentCode", ReplyAction:="http://tempuri.org/IProcessingService/ChangeAgentCodeResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/IProcessingService/ChangeAgentCodeServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/URServer"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ChangeAgentCode(ByVal request As URServiceRef.RS_ProcessingService.ChangeAgentCodeRequest) As URServiceRef.RS_ProcessingService.ChangeAgentCodeResponse
        
    End Interface
    
End Namespace
