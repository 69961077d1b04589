''' <summary>
''' Opens the URServer stand-in in-process on a free localhost port for the tests below.
''' </summary>
Public Class ProcessingServiceFixture
    Implements IDisposable
    
    Public ReadOnly Address As String
    
    Private ReadOnly host As ServiceHost
    
    Public Sub New()
        ' Binding to port 0 lets the OS pick a free port; the listener is stopped at once so the
        ' service host can listen on that port.
        Dim listener As New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, System.Net.IPEndPoint).Port
        listener.Stop()
        Address = "http://localhost:" & port & "/ProcessingService"
        ' Open hosts one shared ProcessingService, so the rows it stores persist across every test
        ' in this class; the tests use different fund and account codes so that they don't see
        ' each other's rows.
        host = URServer.ProcessingService.Open(Address)
    End Sub
    
    Public Function NewClient() As ProcessingServiceClient
        ' The client gets a plain BasicHttpBinding and the fixture's address rather than an
        ' endpoint from App.config.
        Return New ProcessingServiceClient(New BasicHttpBinding(), New EndpointAddress(Address))
    End Function
    
    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit disposes a class fixture after the last test of the class, so the host stays open
        ' for all of them.
        host.Close()
    End Sub
End Class

Public Class ProcessingServiceClientTests
    Implements IClassFixture(Of ProcessingServiceFixture)
    
    Private ReadOnly client As ProcessingServiceClient
    
    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so each test gets its own client,
    ''' while the fixture and its stored rows are shared.
    ''' </summary>
    Public Sub New(ByVal fixture As ProcessingServiceFixture)
        client = fixture.NewClient()
    End Sub
    
    <Fact>
    Public Sub ByRefTextsComeBackBuiltFromTheRequest()
        Dim text As String = Nothing
        client.ImportUnitPrices(#3/31/2026#, text)
        ' The expected texts follow the service's Done format: the operation, " done for ", then
        ' the parts joined with ", ", with dates written as yyyy-MM-dd.
        Assert.Equal("ImportUnitPrices done for prices from 2026-03-31", text)
        client.GenerateIncomeDistribution("EV7", text, "SCR2")
        Assert.Equal("GenerateIncomeDistribution done for event EV7, script SCR2", text)
        client.UnitOrderProcessing(#4/1/2026#, "F10", text)
        Assert.Equal("UnitOrderProcessing done for fund F10, value date 2026-04-01", text)
        client.MonthEndRecalc(#4/30/2026#, "F11", "A1", "G1", text, True, False, True, False, True)
        Assert.Equal("MonthEndRecalc done for fund F11, account A1, agent G1, from 2026-04-30, acc True, ovr False, AUM True, trailer False, pmt True", text)
        client.SODEODProcess("R1", "S9", True, text)
        Assert.Equal("SODEODProcess done for root R1, script S9, month end True", text)
        client.MonthEndExecution("ROOT", 3, #5/31/2026#, #4/30/2026#, text)
        Assert.Equal("MonthEndExecution done for root ROOT, step 3, close 2026-05-31, last close 2026-04-30", text)
    End Sub
    
    <Fact>
    Public Sub FundSwitchAndUnitTransferReturnTrueWithTheirText()
        Dim switchText As String = "switch 5"
        Dim transferText As String = "transfer 6"
        ' The variable that carries the request text comes back holding the reply, which repeats
        ' the request after "request ".
        Assert.True(client.FundSwitchProcess(switchText))
        Assert.True(client.UnitTransferProcess(transferText))
        Assert.Equal("FundSwitchProcess done for request switch 5", switchText)
        Assert.Equal("UnitTransferProcess done for request transfer 6", transferText)
    End Sub
    
    <Fact>
    Public Sub RecordedRowsComeBackAndMoveToAnotherAgent()
        ' The service stores only the date part, so this 10:30 row matches the 6/1 lookup; the A21
        ' row and the 6/2 row are left out, leaving RollCost 4 and 7.
        client.AccountByFundProcess(#6/1/2026 10:30:00 AM#, "F20", "A20", "G20", 4)
        client.AccountByFundProcess(#6/1/2026#, "F20", "A20", "G20", 7)
        client.AccountByFundProcess(#6/1/2026#, "F20", "A21", "G20", 9)
        client.AccountByFundProcess(#6/2/2026#, "F20", "A20", "G20", 5)
        Dim found As dsAccount.sp_AccountbyFundProcessDataTable = client.GetAccountByFundProcess("F20", "A20", "G20", #6/1/2026#)
        Assert.Equal({4, 7}, found.Rows.Cast(Of System.Data.DataRow)().Select(Function(row) CInt(row("RollCost"))))
        Dim text As String = Nothing
        ' ChangeAgentCode matches on account and agent only, so the 6/2 row of A20 moves too,
        ' giving 3 rows, while the 6/1 lookup under G29 still sees only 2.
        Assert.True(client.ChangeAgentCode("G20", "G29", #6/3/2026#, "A20", text))
        Assert.Equal("ChangeAgentCode done for 3 rows of account A20 moved from agent G20 to G29 on 2026-06-03", text)
        Assert.Equal(2, client.GetAccountByFundProcess("F20", "A20", "G29", #6/1/2026#).Rows.Count)
        Assert.Equal(0, client.GetAccountByFundProcess("F20", "A20", "G20", #6/1/2026#).Rows.Count)
        Assert.Equal(1, client.GetAccountByFundProcess("F20", "A21", "G20", #6/1/2026#).Rows.Count)
        ' Nothing of A20 is left under G20, so the call returns False with the no-rows message
        ' instead of a fault.
        Assert.False(client.ChangeAgentCode("G20", "G29", #6/3/2026#, "A20", text))
        Assert.Equal("no rows of account A20 under agent G20", text)
    End Sub
    
    <Fact>
    Public Sub OperationsWithoutReplyCompleteAndFaultOnAnEmptyCode()
        ' These three operations send no reply text, so completing without an exception is the
        ' whole check.
        client.ReverseUnitTrn("T1", #7/1/2026#)
        client.AgentAccountProcess(#7/1/2026#, "G30")
        client.RollTransactionCost("F30", "A30", "G30", #7/1/2026#)
        ' Each empty code fails in the service's Require check, whose message names the missing
        ' field.
        Assert.Equal("transaction id is missing", Assert.Throws(Of FaultException(Of ServiceFault))(Sub() client.ReverseUnitTrn("", #7/1/2026#)).Detail.MessageText)
        Assert.Equal("agent code is missing", Assert.Throws(Of FaultException(Of ServiceFault))(Sub() client.AgentAccountProcess(#7/1/2026#, "")).Detail.MessageText)
        Assert.Equal("fund code is missing", Assert.Throws(Of FaultException(Of ServiceFault))(Sub() client.RollTransactionCost("", "A30", "G30", #7/1/2026#)).Detail.MessageText)
    End Sub
    
    <Fact>
    Public Sub EmptyFundCodeFaultsAndTheClientWorksAfter()
        Dim text As String = Nothing
        Dim fault = Assert.Throws(Of FaultException(Of ServiceFault))(Sub() client.UnitOrderProcessing(#8/1/2026#, "", text))
        Assert.Equal("fund code is missing", fault.Detail.MessageText)
        ' A declared fault leaves the client usable, so the same client succeeds on the next call.
        client.UnitOrderProcessing(#8/1/2026#, "F40", text)
        Assert.Equal("UnitOrderProcessing done for fund F40, value date 2026-08-01", text)
    End Sub
End Class
