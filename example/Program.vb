' Calls each operation of the processing service once, through the endpoint in App.config, and
' prints what it sends back.
Module Program
    
    ''' <summary>
    ''' Every call below that takes text writes its reply into it by reference, so after each call
    ''' text holds only that call's message.
    ''' </summary>
    Sub Main()
        Dim client As New ProcessingServiceClient("BasicHttpBinding_IProcessingService")
        Dim valDate As Date = #1/31/2026#
        Dim text As String = Nothing
        
        client.ImportUnitPrices(valDate, text)
        Console.WriteLine("ImportUnitPrices: " & text)
        client.GenerateIncomeDistribution("DIST-2026-01", text, "INCOME")
        Console.WriteLine("GenerateIncomeDistribution: " & text)
        client.ReverseUnitTrn("TRN-1001", valDate)
        Console.WriteLine("ReverseUnitTrn: done")
        ' The first two rows share fund, account, agent and date, so the in-memory
        ' ProcessingService returns both of them for the later lookup of ACC-1 under AG-01, and
        ' leaves out the ACC-2 row.
        client.AccountByFundProcess(valDate, "EQTY", "ACC-1", "AG-01", 12)
        client.AccountByFundProcess(valDate, "EQTY", "ACC-1", "AG-01", 15)
        client.AccountByFundProcess(valDate, "EQTY", "ACC-2", "AG-01", 20)
        Console.WriteLine("AccountByFundProcess: 3 rows sent")
        client.AgentAccountProcess(valDate, "AG-01")
        Console.WriteLine("AgentAccountProcess: done")
        client.UnitOrderProcessing(valDate, "EQTY", text)
        Console.WriteLine("UnitOrderProcessing: " & text)
        client.MonthEndRecalc(valDate, "EQTY", "ACC-1", "AG-01", text, True, True, False, True, False)
        Console.WriteLine("MonthEndRecalc: " & text)
        client.SODEODProcess("EOD", "NIGHTLY", True, text)
        Console.WriteLine("SODEODProcess: " & text)
        text = "switch EQTY to BOND"
        ' The call runs before the last operand is read, so the text printed after the result is
        ' the reply written back into text, not the request.
        Console.WriteLine("FundSwitchProcess: " & client.FundSwitchProcess(text) & ", " & text)
        text = "transfer ACC-1 to ACC-2"
        Console.WriteLine("UnitTransferProcess: " & client.UnitTransferProcess(text) & ", " & text)
        PrintRows("GetAccountByFundProcess", client.GetAccountByFundProcess("EQTY", "ACC-1", "AG-01", valDate))
        client.MonthEndExecution("MONTHEND", 1, valDate, #12/31/2025#, text)
        Console.WriteLine("MonthEndExecution: " & text)
        client.RollTransactionCost("EQTY", "ACC-1", "AG-01", valDate)
        Console.WriteLine("RollTransactionCost: done")
        ' The arguments go in as old agent, new agent, date, account, then text, and the next
        ' lookup asks under AG-02 because ACC-1's rows have been moved there.
        Console.WriteLine("ChangeAgentCode: " & client.ChangeAgentCode("AG-01", "AG-02", valDate, "ACC-1", text) & ", " & text)
        PrintRows("GetAccountByFundProcess after ChangeAgentCode", client.GetAccountByFundProcess("EQTY", "ACC-1", "AG-02", valDate))
        
        Try
            ' An empty fund code comes back as a declared ServiceFault with its text in Detail;
            ' any other exception leaves Main, and Close is then not reached.
            client.UnitOrderProcessing(valDate, "", text)
        Catch fault As FaultException(Of ServiceFault)
            Console.WriteLine("Fault: " & fault.Detail.MessageText)
        End Try
        client.Close()
    End Sub
    
    ''' <summary>
    ''' An empty table prints only the count line.
    ''' </summary>
    Private Sub PrintRows(ByVal title As String, ByVal table As dsAccount.sp_AccountbyFundProcessDataTable)
        Console.WriteLine(title & ": " & table.Rows.Count & " rows")
        For Each row As System.Data.DataRow In table.Rows
            Console.WriteLine("  " & String.Join(", ", row.ItemArray))
        Next
    End Sub
End Module
