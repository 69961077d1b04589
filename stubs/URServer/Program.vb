' Stand-in for the URServer processing service, not the real back end. It serves
' ProcessingService at the address given as its first argument, else the one in App.config, and
' stops on Enter or at the end of its input.
Module Program
    
    Sub Main(ByVal args As String())
        Dim address As String = If(args.Length > 0, args(0), System.Configuration.ConfigurationManager.AppSettings("address"))
        Dim host As ServiceHost = ProcessingService.Open(address)
        Console.WriteLine("URServer stand-in serving " & address)
        Console.ReadLine()
        host.Close()
    End Sub
End Module
