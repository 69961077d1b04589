' Defines the message types and the client proxy for the processing service. Each operation has a
' wrapped request class whose public fields become the body elements, and a response class that
' carries back results and message strings. ProcessingServiceClient is the entry point, and every
' operation on it has two overloads. One takes a request object and sends it over the ClientBase
' channel. The other takes plain arguments, builds the request, reaches the first overload through
' IProcessingService and unpacks the response. String arguments passed ByRef make a round trip:
' the caller's value goes out in the request and is replaced by whatever the reply holds.
Namespace RS_ProcessingService
    
    ''' <summary>
    ''' Typed DataSet for the rows of sp_AccountbyFundProcess, which GetAccountByFundProcess returns
    ''' as its one table.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class dsAccount
        Inherits System.Data.DataSet
        
        ''' <summary>
        ''' Its constructor sets the table name and columns, so the XmlSerializer can create it
        ''' empty and read a reply's rows into it.
        ''' </summary>
        Partial Public Class sp_AccountbyFundProcessDataTable
            Inherits System.Data.DataTable
            
            Public Sub New()
                MyBase.New
                Me.TableName = "sp_AccountbyFundProcess"
                Me.Columns.Add("FundCode", GetType(String))
                Me.Columns.Add("AccountCode", GetType(String))
                Me.Columns.Add("AgentCode", GetType(String))
                Me.Columns.Add("ValDate", GetType(Date))
                Me.Columns.Add("RollCost", GetType(Integer))
            End Sub
        End Class
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="ImportUnitPrices", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class ImportUnitPricesRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public v_dtStartDate As Date
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public r_sMsg As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="ImportUnitPricesResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class ImportUnitPricesResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public r_sMsg As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GenerateIncomeDistribution", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GenerateIncomeDistributionRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sEventID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public r_sMsg As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sScr As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GenerateIncomeDistributionResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GenerateIncomeDistributionResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public r_sMsg As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="ReverseUnitTrn", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class ReverseUnitTrnRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sTrnID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1)>  _
        Public v_dtRevDate As Date
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="ReverseUnitTrnResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class ReverseUnitTrnResponse
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="AccountByFundProcess", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class AccountByFundProcessRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public v_dtValDate As Date
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sFund As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sAccount As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sAgent As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=4)>  _
        Public v_iRollCost As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="AccountByFundProcessResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class AccountByFundProcessResponse
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="AgentAccountProcess", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class AgentAccountProcessRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public v_dtValDate As Date
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sAgent As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="AgentAccountProcessResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class AgentAccountProcessResponse
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="UnitOrderProcessing", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class UnitOrderProcessingRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public v_dtValueDate As Date
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sFundCode As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public r_sWarningMsg As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="UnitOrderProcessingResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class UnitOrderProcessingResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public r_sWarningMsg As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="MonthEndRecalc", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class MonthEndRecalcRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public v_dtStartDate As Date
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sFund As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sAccount As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sAgent As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=4),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public r_sMsg As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=5)>  _
        Public v_bAgentAcc As Boolean
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=6)>  _
        Public v_bAgentOvr As Boolean
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=7)>  _
        Public v_bAgentAUM As Boolean
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=8)>  _
        Public v_bAgentTrailer As Boolean
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=9)>  _
        Public v_bAgentPmt As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="MonthEndRecalcResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class MonthEndRecalcResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public r_sMsg As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="SODEODProcess", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class SODEODProcessRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sRootID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sScriptID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2)>  _
        Public v_bMonthEndFlag As Boolean
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public r_sWarningMsg As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="SODEODProcessResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class SODEODProcessResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public r_sWarningMsg As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="FundSwitchProcess", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class FundSwitchProcessRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sErrMsg As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="FundSwitchProcessResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class FundSwitchProcessResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public FundSwitchProcessResult As Boolean
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sErrMsg As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="UnitTransferProcess", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class UnitTransferProcessRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public r_sErrMsg As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="UnitTransferProcessResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class UnitTransferProcessResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public UnitTransferProcessResult As Boolean
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public r_sErrMsg As String
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetAccountByFundProcess", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetAccountByFundProcessRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sFundCode As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sAccountCode As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sAgentCode As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3)>  _
        Public v_dtDate As Date
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetAccountByFundProcessResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetAccountByFundProcessResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public GetAccountByFundProcessResult As URServiceRef.RS_ProcessingService.dsAccount.sp_AccountbyFundProcessDataTable
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="MonthEndExecution", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class MonthEndExecutionRequest
        
        ''' <summary>
        ''' Under the XmlSerializer, IsNullable true writes a Nothing string as an element marked
        ''' nil instead of leaving the element out.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sRootScript As String
        
        ''' <summary>
        ''' This is an Integer with no nil form, so it is always sent; it goes out as 0 when never
        ''' assigned.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1)>  _
        Public v_iSeq As Integer
        
        ''' <summary>
        ''' A Date cannot be Nothing, so one left unset goes out as Date.MinValue, which the service
        ''' receives as an ordinary date value.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2)>  _
        Public v_dtCloseDate As Date
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3)>  _
        Public v_dtLastCloseDate As Date
        
        ''' <summary>
        ''' This field is sent as well as returned. MonthEndExecution copies the caller's current
        ''' warning text here before the call, and the response brings the service's version back.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=4),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public r_sWarningMsg As String
        
        ''' <summary>
        ''' Leaves every field at its default (Nothing strings, 0, Date.MinValue), for the
        ''' serializer or for callers that fill fields one by one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns each argument to the field of the same name. The argument order matches the body
        ''' Order.
        ''' </summary>
        Public Sub New(ByVal v_sRootScript As String, ByVal v_iSeq As Integer, ByVal v_dtCloseDate As Date, ByVal v_dtLastCloseDate As Date, ByVal r_sWarningMsg As String)
            MyBase.New
            Me.v_sRootScript = v_sRootScript
            Me.v_iSeq = v_iSeq
            Me.v_dtCloseDate = v_dtCloseDate
            Me.v_dtLastCloseDate = v_dtLastCloseDate
            Me.r_sWarningMsg = r_sWarningMsg
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries only the warning text, which MonthEndExecution writes back into the caller's ByRef
    ''' argument. A nil element here becomes Nothing for the caller.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="MonthEndExecutionResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class MonthEndExecutionResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public r_sWarningMsg As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal r_sWarningMsg As String)
            MyBase.New
            Me.r_sWarningMsg = r_sWarningMsg
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds the same four values that GetAccountByFundProcess takes: fund, account and agent codes
    ''' and a date. RollTransactionCost sends it and returns nothing to its caller.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="RollTransactionCost", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class RollTransactionCostRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sFundCode As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sAccountCode As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sAgentCode As String
        
        ''' <summary>
        ''' Order 3 places the date after the three code strings in the body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3)>  _
        Public v_dtDate As Date
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal v_sFundCode As String, ByVal v_sAccountCode As String, ByVal v_sAgentCode As String, ByVal v_dtDate As Date)
            MyBase.New
            Me.v_sFundCode = v_sFundCode
            Me.v_sAccountCode = v_sAccountCode
            Me.v_sAgentCode = v_sAgentCode
            Me.v_dtDate = v_dtDate
        End Sub
    End Class
    
    ''' <summary>
    ''' Has no body members, so the reply holds only the wrapper element. The client still blocks
    ''' until that reply arrives, and a fault sent in its place surfaces as an exception.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="RollTransactionCostResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class RollTransactionCostResponse
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries the agent code to move from, the code to move to, a date and an account code, in
    ''' Order 0 to 3. r_sMsg goes out with the caller's current text and comes back in
    ''' ChangeAgentCodeResponse.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="ChangeAgentCode", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class ChangeAgentCodeRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sAgentFrom As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sAgentTo As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2)>  _
        Public v_dtDate As Date
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sAccCode As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=4),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public r_sMsg As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal v_sAgentFrom As String, ByVal v_sAgentTo As String, ByVal v_dtDate As Date, ByVal v_sAccCode As String, ByVal r_sMsg As String)
            MyBase.New
            Me.v_sAgentFrom = v_sAgentFrom
            Me.v_sAgentTo = v_sAgentTo
            Me.v_dtDate = v_dtDate
            Me.v_sAccCode = v_sAccCode
            Me.r_sMsg = r_sMsg
        End Sub
    End Class
    
    ''' <summary>
    ''' The Boolean result is Order 0 and becomes ChangeAgentCode's return value. The message text
    ''' is Order 1 and goes back through that method's ByRef argument.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="ChangeAgentCodeResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class ChangeAgentCodeResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public ChangeAgentCodeResult As Boolean
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public r_sMsg As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ChangeAgentCodeResult As Boolean, ByVal r_sMsg As String)
            MyBase.New
            Me.ChangeAgentCodeResult = ChangeAgentCodeResult
            Me.r_sMsg = r_sMsg
        End Sub
    End Class
    
    ''' <summary>
    ''' Proxy over ClientBase(Of IProcessingService): MyBase.Channel sends each request and blocks
    ''' for the reply. Once an instance's channel has faulted it cannot carry further calls, so
    ''' callers need a new client after a communication failure.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class ProcessingServiceClient
        Inherits System.ServiceModel.ClientBase(Of URServiceRef.RS_ProcessingService.IProcessingService)
        Implements URServiceRef.RS_ProcessingService.IProcessingService
        
        ''' <summary>
        ''' Uses the endpoint configured for IProcessingService in the application configuration.
        ''' Construction fails if no such endpoint, or more than one, is configured.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects the endpoint element with this name from configuration.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes binding and behaviours from the named configuration entry but sends to
        ''' remoteAddress instead of the configured address.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the endpoint entirely from code, with no configuration lookup.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Request-object form: passes the message contract through unchanged and returns the raw
        ''' response. The plain-argument overload reaches it by casting Me to the interface.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ImportUnitPrices(ByVal request As URServiceRef.RS_ProcessingService.ImportUnitPricesRequest) As URServiceRef.RS_ProcessingService.ImportUnitPricesResponse Implements URServiceRef.RS_ProcessingService.IProcessingService.ImportUnitPrices
            Return MyBase.Channel.ImportUnitPrices(request)
        End Function
        
        ''' <summary>
        ''' Reduces the call to a start date and a message. The caller's r_sMsg is copied into the
        ''' request, then replaced by the reply's text, which may be Nothing if the service sent
        ''' nil.
        ''' </summary>
        Public Sub ImportUnitPrices(ByVal v_dtStartDate As Date, ByRef r_sMsg As String)
            Dim inValue As URServiceRef.RS_ProcessingService.ImportUnitPricesRequest = New URServiceRef.RS_ProcessingService.ImportUnitPricesRequest()
            inValue.v_dtStartDate = v_dtStartDate
            inValue.r_sMsg = r_sMsg
            ' Casting Me to IProcessingService dispatches to the interface member, here the
            ' request-object overload above, instead of back to this method.
            Dim retVal As URServiceRef.RS_ProcessingService.ImportUnitPricesResponse = CType(Me,URServiceRef.RS_ProcessingService.IProcessingService).ImportUnitPrices(inValue)
            r_sMsg = retVal.r_sMsg
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GenerateIncomeDistribution(ByVal request As URServiceRef.RS_ProcessingService.GenerateIncomeDistributionRequest) As URServiceRef.RS_ProcessingService.GenerateIncomeDistributionResponse Implements URServiceRef.RS_ProcessingService.IProcessingService.GenerateIncomeDistribution
            Return MyBase.Channel.GenerateIncomeDistribution(request)
        End Function
        
        ''' <summary>
        ''' The arguments are event ID, message and v_sScr, in that order. r_sMsg round-trips as in
        ''' ImportUnitPrices.
        ''' </summary>
        Public Sub GenerateIncomeDistribution(ByVal v_sEventID As String, ByRef r_sMsg As String, ByVal v_sScr As String)
            Dim inValue As URServiceRef.RS_ProcessingService.GenerateIncomeDistributionRequest = New URServiceRef.RS_ProcessingService.GenerateIncomeDistributionRequest()
            inValue.v_sEventID = v_sEventID
            inValue.r_sMsg = r_sMsg
            inValue.v_sScr = v_sScr
            Dim retVal As URServiceRef.RS_ProcessingService.GenerateIncomeDistributionResponse = CType(Me,URServiceRef.RS_ProcessingService.IProcessingService).GenerateIncomeDistribution(inValue)
            r_sMsg = retVal.r_sMsg
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ReverseUnitTrn(ByVal request As URServiceRef.RS_ProcessingService.ReverseUnitTrnRequest) As URServiceRef.RS_ProcessingService.ReverseUnitTrnResponse Implements URServiceRef.RS_ProcessingService.IProcessingService.ReverseUnitTrn
            Return MyBase.Channel.ReverseUnitTrn(request)
        End Function
        
        ''' <summary>
        ''' Sends a transaction ID and a reversal date and returns nothing. The call still waits for
        ''' the reply, and any service fault reaches the caller as an exception.
        ''' </summary>
        Public Sub ReverseUnitTrn(ByVal v_sTrnID As String, ByVal v_dtRevDate As Date)
            Dim inValue As URServiceRef.RS_ProcessingService.ReverseUnitTrnRequest = New URServiceRef.RS_ProcessingService.ReverseUnitTrnRequest()
            inValue.v_sTrnID = v_sTrnID
            inValue.v_dtRevDate = v_dtRevDate
            Dim retVal As URServiceRef.RS_ProcessingService.ReverseUnitTrnResponse = CType(Me,URServiceRef.RS_ProcessingService.IProcessingService).ReverseUnitTrn(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AccountByFundProcess(ByVal request As URServiceRef.RS_ProcessingService.AccountByFundProcessRequest) As URServiceRef.RS_ProcessingService.AccountByFundProcessResponse Implements URServiceRef.RS_ProcessingService.IProcessingService.AccountByFundProcess
            Return MyBase.Channel.AccountByFundProcess(request)
        End Function
        
        ''' <summary>
        ''' v_iRollCost is passed through as a plain Integer; this client attaches no meaning to its
        ''' values. Nothing from the reply reaches the caller.
        ''' </summary>
        Public Sub AccountByFundProcess(ByVal v_dtValDate As Date, ByVal v_sFund As String, ByVal v_sAccount As String, ByVal v_sAgent As String, ByVal v_iRollCost As Integer)
            Dim inValue As URServiceRef.RS_ProcessingService.AccountByFundProcessRequest = New URServiceRef.RS_ProcessingService.AccountByFundProcessRequest()
            inValue.v_dtValDate = v_dtValDate
            inValue.v_sFund = v_sFund
            inValue.v_sAccount = v_sAccount
            inValue.v_sAgent = v_sAgent
            inValue.v_iRollCost = v_iRollCost
            Dim retVal As URServiceRef.RS_ProcessingService.AccountByFundProcessResponse = CType(Me,URServiceRef.RS_ProcessingService.IProcessingService).AccountByFundProcess(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AgentAccountProcess(ByVal request As URServiceRef.RS_ProcessingService.AgentAccountProcessRequest) As URServiceRef.RS_ProcessingService.AgentAccountProcessResponse Implements URServiceRef.RS_ProcessingService.IProcessingService.AgentAccountProcess
            Return MyBase.Channel.AgentAccountProcess(request)
        End Function
        
        ''' <summary>
        ''' Sends only a valuation date and an agent code. The caller gets nothing back except an
        ''' exception on a fault.
        ''' </summary>
        Public Sub AgentAccountProcess(ByVal v_dtValDate As Date, ByVal v_sAgent As String)
            Dim inValue As URServiceRef.RS_ProcessingService.AgentAccountProcessRequest = New URServiceRef.RS_ProcessingService.AgentAccountProcessRequest()
            inValue.v_dtValDate = v_dtValDate
            inValue.v_sAgent = v_sAgent
            Dim retVal As URServiceRef.RS_ProcessingService.AgentAccountProcessResponse = CType(Me,URServiceRef.RS_ProcessingService.IProcessingService).AgentAccountProcess(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function UnitOrderProcessing(ByVal request As URServiceRef.RS_ProcessingService.UnitOrderProcessingRequest) As URServiceRef.RS_ProcessingService.UnitOrderProcessingResponse Implements URServiceRef.RS_ProcessingService.IProcessingService.UnitOrderProcessing
            Return MyBase.Channel.UnitOrderProcessing(request)
        End Function
        
        ''' <summary>
        ''' r_sWarningMsg round-trips: the caller's text goes out and is overwritten with the
        ''' warning text the reply carries.
        ''' </summary>
        Public Sub UnitOrderProcessing(ByVal v_dtValueDate As Date, ByVal v_sFundCode As String, ByRef r_sWarningMsg As String)
            Dim inValue As URServiceRef.RS_ProcessingService.UnitOrderProcessingRequest = New URServiceRef.RS_ProcessingService.UnitOrderProcessingRequest()
            inValue.v_dtValueDate = v_dtValueDate
            inValue.v_sFundCode = v_sFundCode
            inValue.r_sWarningMsg = r_sWarningMsg
            Dim retVal As URServiceRef.RS_ProcessingService.UnitOrderProcessingResponse = CType(Me,URServiceRef.RS_ProcessingService.IProcessingService).UnitOrderProcessing(inValue)
            r_sWarningMsg = retVal.r_sWarningMsg
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function MonthEndRecalc(ByVal request As URServiceRef.RS_ProcessingService.MonthEndRecalcRequest) As URServiceRef.RS_ProcessingService.MonthEndRecalcResponse Implements URServiceRef.RS_ProcessingService.IProcessingService.MonthEndRecalc
            Return MyBase.Channel.MonthEndRecalc(request)
        End Function
        
        ''' <summary>
        ''' The five Boolean flags travel as separate body members in this order. Swapping two
        ''' arguments at a call site therefore swaps their meaning at the service without any error.
        ''' r_sMsg round-trips like the other message arguments.
        ''' </summary>
        Public Sub MonthEndRecalc(ByVal v_dtStartDate As Date, ByVal v_sFund As String, ByVal v_sAccount As String, ByVal v_sAgent As String, ByRef r_sMsg As String, ByVal v_bAgentAcc As Boolean, ByVal v_bAgentOvr As Boolean, ByVal v_bAgentAUM As Boolean, ByVal v_bAgentTrailer As Boolean, ByVal v_bAgentPmt As Boolean)
            Dim inValue As URServiceRef.RS_ProcessingService.MonthEndRecalcRequest = New URServiceRef.RS_ProcessingService.MonthEndRecalcRequest()
            inValue.v_dtStartDate = v_dtStartDate
            inValue.v_sFund = v_sFund
            inValue.v_sAccount = v_sAccount
            inValue.v_sAgent = v_sAgent
            inValue.r_sMsg = r_sMsg
            inValue.v_bAgentAcc = v_bAgentAcc
            inValue.v_bAgentOvr = v_bAgentOvr
            inValue.v_bAgentAUM = v_bAgentAUM
            inValue.v_bAgentTrailer = v_bAgentTrailer
            inValue.v_bAgentPmt = v_bAgentPmt
            Dim retVal As URServiceRef.RS_ProcessingService.MonthEndRecalcResponse = CType(Me,URServiceRef.RS_ProcessingService.IProcessingService).MonthEndRecalc(inValue)
            r_sMsg = retVal.r_sMsg
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SODEODProcess(ByVal request As URServiceRef.RS_ProcessingService.SODEODProcessRequest) As URServiceRef.RS_ProcessingService.SODEODProcessResponse Implements URServiceRef.RS_ProcessingService.IProcessingService.SODEODProcess
            Return MyBase.Channel.SODEODProcess(request)
        End Function
        
        ''' <summary>
        ''' Sends root and script IDs plus a month-end flag. The warning text round-trips the same
        ''' way as in UnitOrderProcessing.
        ''' </summary>
        Public Sub SODEODProcess(ByVal v_sRootID As String, ByVal v_sScriptID As String, ByVal v_bMonthEndFlag As Boolean, ByRef r_sWarningMsg As String)
            Dim inValue As URServiceRef.RS_ProcessingService.SODEODProcessRequest = New URServiceRef.RS_ProcessingService.SODEODProcessRequest()
            inValue.v_sRootID = v_sRootID
            inValue.v_sScriptID = v_sScriptID
            inValue.v_bMonthEndFlag = v_bMonthEndFlag
            inValue.r_sWarningMsg = r_sWarningMsg
            Dim retVal As URServiceRef.RS_ProcessingService.SODEODProcessResponse = CType(Me,URServiceRef.RS_ProcessingService.IProcessingService).SODEODProcess(inValue)
            r_sWarningMsg = retVal.r_sWarningMsg
        End Sub
        
        ''' <summary>
        ''' The interface member FundSwitchProcess is implemented under this longer name. It can
        ''' therefore be reached by that name only through IProcessingService, which is how the
        ''' overload below calls it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RS_ProcessingService_IProcessingService_FundSwitchProcess(ByVal request As URServiceRef.RS_ProcessingService.FundSwitchProcessRequest) As URServiceRef.RS_ProcessingService.FundSwitchProcessResponse Implements URServiceRef.RS_ProcessingService.IProcessingService.FundSwitchProcess
            Return MyBase.Channel.FundSwitchProcess(request)
        End Function
        
        ''' <summary>
        ''' On this class the name FundSwitchProcess means only this overload. The ByRef v_sErrMsg
        ''' is sent and then replaced by the reply's error text, and the reply's Boolean result is
        ''' returned.
        ''' </summary>
        Public Function FundSwitchProcess(ByRef v_sErrMsg As String) As Boolean
            Dim inValue As URServiceRef.RS_ProcessingService.FundSwitchProcessRequest = New URServiceRef.RS_ProcessingService.FundSwitchProcessRequest()
            inValue.v_sErrMsg = v_sErrMsg
            ' The cast is needed here because the class has no FundSwitchProcess that takes a
            ' request object; without it the call would not bind to the contract member.
            Dim retVal As URServiceRef.RS_ProcessingService.FundSwitchProcessResponse = CType(Me,URServiceRef.RS_ProcessingService.IProcessingService).FundSwitchProcess(inValue)
            v_sErrMsg = retVal.v_sErrMsg
            Return retVal.FundSwitchProcessResult
        End Function
        
        ''' <summary>
        ''' Same arrangement as FundSwitchProcess: the contract member is implemented under a longer
        ''' name and is reached through the interface.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RS_ProcessingService_IProcessingService_UnitTransferProcess(ByVal request As URServiceRef.RS_ProcessingService.UnitTransferProcessRequest) As URServiceRef.RS_ProcessingService.UnitTransferProcessResponse Implements URServiceRef.RS_ProcessingService.IProcessingService.UnitTransferProcess
            Return MyBase.Channel.UnitTransferProcess(request)
        End Function
        
        ''' <summary>
        ''' r_sErrMsg round-trips, and UnitTransferProcessResult becomes the return value.
        ''' </summary>
        Public Function UnitTransferProcess(ByRef r_sErrMsg As String) As Boolean
            Dim inValue As URServiceRef.RS_ProcessingService.UnitTransferProcessRequest = New URServiceRef.RS_ProcessingService.UnitTransferProcessRequest()
            inValue.r_sErrMsg = r_sErrMsg
            Dim retVal As URServiceRef.RS_ProcessingService.UnitTransferProcessResponse = CType(Me,URServiceRef.RS_ProcessingService.IProcessingService).UnitTransferProcess(inValue)
            r_sErrMsg = retVal.r_sErrMsg
            Return retVal.UnitTransferProcessResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetAccountByFundProcess(ByVal request As URServiceRef.RS_ProcessingService.GetAccountByFundProcessRequest) As URServiceRef.RS_ProcessingService.GetAccountByFundProcessResponse Implements URServiceRef.RS_ProcessingService.IProcessingService.GetAccountByFundProcess
            Return MyBase.Channel.GetAccountByFundProcess(request)
        End Function
        
        ''' <summary>
        ''' The only operation in this client that returns data. It unwraps the typed
        ''' sp_AccountbyFundProcessDataTable from the response and returns it as is, with no ByRef
        ''' values involved.
        ''' </summary>
        Public Function GetAccountByFundProcess(ByVal v_sFundCode As String, ByVal v_sAccountCode As String, ByVal v_sAgentCode As String, ByVal v_dtDate As Date) As URServiceRef.RS_ProcessingService.dsAccount.sp_AccountbyFundProcessDataTable
            Dim inValue As URServiceRef.RS_ProcessingService.GetAccountByFundProcessRequest = New URServiceRef.RS_ProcessingService.GetAccountByFundProcessRequest()
            inValue.v_sFundCode = v_sFundCode
            inValue.v_sAccountCode = v_sAccountCode
            inValue.v_sAgentCode = v_sAgentCode
            inValue.v_dtDate = v_dtDate
            Dim retVal As URServiceRef.RS_ProcessingService.GetAccountByFundProcessResponse = CType(Me,URServiceRef.RS_ProcessingService.IProcessingService).GetAccountByFundProcess(inValue)
            Return retVal.GetAccountByFundProcessResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function MonthEndExecution(ByVal request As URServiceRef.RS_ProcessingService.MonthEndExecutionRequest) As URServiceRef.RS_ProcessingService.MonthEndExecutionResponse Implements URServiceRef.RS_ProcessingService.IProcessingService.MonthEndExecution
            Return MyBase.Channel.MonthEndExecution(request)
        End Function
        
        ''' <summary>
        ''' Fills a MonthEndExecutionRequest from the five arguments and, after the reply, copies
        ''' its warning text back into r_sWarningMsg.
        ''' </summary>
        Public Sub MonthEndExecution(ByVal v_sRootScript As String, ByVal v_iSeq As Integer, ByVal v_dtCloseDate As Date, ByVal v_dtLastCloseDate As Date, ByRef r_sWarningMsg As String)
            Dim inValue As URServiceRef.RS_ProcessingService.MonthEndExecutionRequest = New URServiceRef.RS_ProcessingService.MonthEndExecutionRequest()
            inValue.v_sRootScript = v_sRootScript
            inValue.v_iSeq = v_iSeq
            inValue.v_dtCloseDate = v_dtCloseDate
            inValue.v_dtLastCloseDate = v_dtLastCloseDate
            inValue.r_sWarningMsg = r_sWarningMsg
            Dim retVal As URServiceRef.RS_ProcessingService.MonthEndExecutionResponse = CType(Me,URServiceRef.RS_ProcessingService.IProcessingService).MonthEndExecution(inValue)
            r_sWarningMsg = retVal.r_sWarningMsg
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RollTransactionCost(ByVal request As URServiceRef.RS_ProcessingService.RollTransactionCostRequest) As URServiceRef.RS_ProcessingService.RollTransactionCostResponse Implements URServiceRef.RS_ProcessingService.IProcessingService.RollTransactionCost
            Return MyBase.Channel.RollTransactionCost(request)
        End Function
        
        ''' <summary>
        ''' The response is empty, so the caller gets no result. Returning without an exception is
        ''' the only outcome it can observe.
        ''' </summary>
        Public Sub RollTransactionCost(ByVal v_sFundCode As String, ByVal v_sAccountCode As String, ByVal v_sAgentCode As String, ByVal v_dtDate As Date)
            Dim inValue As URServiceRef.RS_ProcessingService.RollTransactionCostRequest = New URServiceRef.RS_ProcessingService.RollTransactionCostRequest()
            inValue.v_sFundCode = v_sFundCode
            inValue.v_sAccountCode = v_sAccountCode
            inValue.v_sAgentCode = v_sAgentCode
            inValue.v_dtDate = v_dtDate
            Dim retVal As URServiceRef.RS_ProcessingService.RollTransactionCostResponse = CType(Me,URServiceRef.RS_ProcessingService.IProcessingService).RollTransactionCost(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ChangeAgentCode(ByVal request As URServiceRef.RS_ProcessingService.ChangeAgentCodeRequest) As URServiceRef.RS_ProcessingService.ChangeAgentCodeResponse Implements URServiceRef.RS_ProcessingService.IProcessingService.ChangeAgentCode
            Return MyBase.Channel.ChangeAgentCode(request)
        End Function
        
        ''' <summary>
        ''' Returns ChangeAgentCodeResult and writes the reply's r_sMsg into the caller's variable;
        ''' both come from the same response object.
        ''' </summary>
        Public Function ChangeAgentCode(ByVal v_sAgentFrom As String, ByVal v_sAgentTo As String, ByVal v_dtDate As Date, ByVal v_sAccCode As String, ByRef r_sMsg As String) As Boolean
            Dim inValue As URServiceRef.RS_ProcessingService.ChangeAgentCodeRequest = New URServiceRef.RS_ProcessingService.ChangeAgentCodeRequest()
            inValue.v_sAgentFrom = v_sAgentFrom
            inValue.v_sAgentTo = v_sAgentTo
            inValue.v_dtDate = v_dtDate
            inValue.v_sAccCode = v_sAccCode
            inValue.r_sMsg = r_sMsg
            Dim retVal As URServiceRef.RS_ProcessingService.ChangeAgentCodeResponse = CType(Me,URServiceRef.RS_ProcessingService.IProcessingService).ChangeAgentCode(inValue)
            r_sMsg = retVal.r_sMsg
            Return retVal.ChangeAgentCodeResult
        End Function
    End Class
End Namespace
