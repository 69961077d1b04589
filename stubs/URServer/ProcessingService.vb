' Stand-in for the URServer processing service, not the real back end. It keeps account rows in
' memory and answers every request with what it computed from that request; unit pricing, income
' distribution, month end and the start/end-of-day scripts are not run.
<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single)>
Public Class ProcessingService
    Implements IProcessingService
    
    Private ReadOnly rows As New dsAccount.sp_AccountbyFundProcessDataTable()
    
    ''' <summary>
    ''' Opens a host for one shared instance at address, over BasicHttpBinding.
    ''' </summary>
    Public Shared Function Open(ByVal address As String) As ServiceHost
        Dim host As New ServiceHost(New ProcessingService())
        host.AddServiceEndpoint(GetType(IProcessingService), New BasicHttpBinding(), address)
        host.Open()
        Return host
    End Function
    
    ''' <summary>
    ''' Sends a declared ServiceFault naming the value when it is empty.
    ''' </summary>
    Private Shared Sub Require(ByVal value As String, ByVal name As String)
        If String.IsNullOrEmpty(value) Then
            Dim text As String = name & " is missing"
            Throw New FaultException(Of ServiceFault)(New ServiceFault() With {.MessageText = text}, text)
        End If
    End Sub
    
    ''' <summary>
    ''' The reply text: what was done, on what.
    ''' </summary>
    Private Shared Function Done(ByVal operation As String, ByVal ParamArray parts As Object()) As String
        Return operation & " done for " & String.Join(", ", parts)
    End Function
    
    Private Shared Function Day(ByVal value As Date) As String
        Return value.ToString("yyyy-MM-dd")
    End Function
    
    Public Function ImportUnitPrices(ByVal request As ImportUnitPricesRequest) As ImportUnitPricesResponse Implements IProcessingService.ImportUnitPrices
        Return New ImportUnitPricesResponse() With {.r_sMsg = Done("ImportUnitPrices", "prices from " & Day(request.v_dtStartDate))}
    End Function
    
    Public Function GenerateIncomeDistribution(ByVal request As GenerateIncomeDistributionRequest) As GenerateIncomeDistributionResponse Implements IProcessingService.GenerateIncomeDistribution
        Require(request.v_sEventID, "event id")
        Return New GenerateIncomeDistributionResponse() With {.r_sMsg = Done("GenerateIncomeDistribution", "event " & request.v_sEventID, "script " & request.v_sScr)}
    End Function
    
    Public Function ReverseUnitTrn(ByVal request As ReverseUnitTrnRequest) As ReverseUnitTrnResponse Implements IProcessingService.ReverseUnitTrn
        Require(request.v_sTrnID, "transaction id")
        Return New ReverseUnitTrnResponse()
    End Function
    
    Public Function AccountByFundProcess(ByVal request As AccountByFundProcessRequest) As AccountByFundProcessResponse Implements IProcessingService.AccountByFundProcess
        Require(request.v_sFund, "fund code")
        Require(request.v_sAgent, "agent code")
        SyncLock rows
            rows.Rows.Add(request.v_sFund, request.v_sAccount, request.v_sAgent, request.v_dtValDate.Date, request.v_iRollCost)
        End SyncLock
        Return New AccountByFundProcessResponse()
    End Function
    
    Public Function AgentAccountProcess(ByVal request As AgentAccountProcessRequest) As AgentAccountProcessResponse Implements IProcessingService.AgentAccountProcess
        Require(request.v_sAgent, "agent code")
        Return New AgentAccountProcessResponse()
    End Function
    
    Public Function UnitOrderProcessing(ByVal request As UnitOrderProcessingRequest) As UnitOrderProcessingResponse Implements IProcessingService.UnitOrderProcessing
        Require(request.v_sFundCode, "fund code")
        Return New UnitOrderProcessingResponse() With {.r_sWarningMsg = Done("UnitOrderProcessing", "fund " & request.v_sFundCode, "value date " & Day(request.v_dtValueDate))}
    End Function
    
    Public Function MonthEndRecalc(ByVal request As MonthEndRecalcRequest) As MonthEndRecalcResponse Implements IProcessingService.MonthEndRecalc
        Require(request.v_sFund, "fund code")
        Dim flags As String = String.Format("acc {0}, ovr {1}, AUM {2}, trailer {3}, pmt {4}", request.v_bAgentAcc, request.v_bAgentOvr, request.v_bAgentAUM, request.v_bAgentTrailer, request.v_bAgentPmt)
        Return New MonthEndRecalcResponse() With {.r_sMsg = Done("MonthEndRecalc", "fund " & request.v_sFund, "account " & request.v_sAccount, "agent " & request.v_sAgent, "from " & Day(request.v_dtStartDate), flags)}
    End Function
    
    Public Function SODEODProcess(ByVal request As SODEODProcessRequest) As SODEODProcessResponse Implements IProcessingService.SODEODProcess
        Require(request.v_sRootID, "root id")
        Return New SODEODProcessResponse() With {.r_sWarningMsg = Done("SODEODProcess", "root " & request.v_sRootID, "script " & request.v_sScriptID, "month end " & request.v_bMonthEndFlag)}
    End Function
    
    Public Function FundSwitchProcess(ByVal request As FundSwitchProcessRequest) As FundSwitchProcessResponse Implements IProcessingService.FundSwitchProcess
        Return New FundSwitchProcessResponse() With {.FundSwitchProcessResult = True, .v_sErrMsg = Done("FundSwitchProcess", "request " & request.v_sErrMsg)}
    End Function
    
    Public Function UnitTransferProcess(ByVal request As UnitTransferProcessRequest) As UnitTransferProcessResponse Implements IProcessingService.UnitTransferProcess
        Return New UnitTransferProcessResponse() With {.UnitTransferProcessResult = True, .r_sErrMsg = Done("UnitTransferProcess", "request " & request.r_sErrMsg)}
    End Function
    
    Public Function GetAccountByFundProcess(ByVal request As GetAccountByFundProcessRequest) As GetAccountByFundProcessResponse Implements IProcessingService.GetAccountByFundProcess
        Require(request.v_sFundCode, "fund code")
        Dim found As New dsAccount.sp_AccountbyFundProcessDataTable()
        SyncLock rows
            For Each row As System.Data.DataRow In rows.Rows
                If row("FundCode") = request.v_sFundCode AndAlso row("AccountCode") = request.v_sAccountCode AndAlso row("AgentCode") = request.v_sAgentCode AndAlso row("ValDate") = request.v_dtDate.Date Then found.ImportRow(row)
            Next
        End SyncLock
        Return New GetAccountByFundProcessResponse() With {.GetAccountByFundProcessResult = found}
    End Function
    
    Public Function MonthEndExecution(ByVal request As MonthEndExecutionRequest) As MonthEndExecutionResponse Implements IProcessingService.MonthEndExecution
        Require(request.v_sRootScript, "root script")
        Return New MonthEndExecutionResponse() With {.r_sWarningMsg = Done("MonthEndExecution", "root " & request.v_sRootScript, "step " & request.v_iSeq, "close " & Day(request.v_dtCloseDate), "last close " & Day(request.v_dtLastCloseDate))}
    End Function
    
    Public Function RollTransactionCost(ByVal request As RollTransactionCostRequest) As RollTransactionCostResponse Implements IProcessingService.RollTransactionCost
        Require(request.v_sFundCode, "fund code")
        Return New RollTransactionCostResponse()
    End Function
    
    Public Function ChangeAgentCode(ByVal request As ChangeAgentCodeRequest) As ChangeAgentCodeResponse Implements IProcessingService.ChangeAgentCode
        Require(request.v_sAgentFrom, "agent code")
        Require(request.v_sAgentTo, "new agent code")
        Dim moved As Integer = 0
        SyncLock rows
            For Each row As System.Data.DataRow In rows.Rows
                If row("AccountCode") = request.v_sAccCode AndAlso row("AgentCode") = request.v_sAgentFrom Then
                    row("AgentCode") = request.v_sAgentTo
                    moved += 1
                End If
            Next
        End SyncLock
        If moved = 0 Then Return New ChangeAgentCodeResponse() With {.r_sMsg = "no rows of account " & request.v_sAccCode & " under agent " & request.v_sAgentFrom}
        Return New ChangeAgentCodeResponse() With {.ChangeAgentCodeResult = True, .r_sMsg = Done("ChangeAgentCode", moved & " rows of account " & request.v_sAccCode & " moved from agent " & request.v_sAgentFrom & " to " & request.v_sAgentTo & " on " & Day(request.v_dtDate))}
    End Function
End Class
