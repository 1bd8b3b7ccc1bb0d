''' <summary>
''' Starts ValtatiaAIService under the service manager: OnStart on start, OnStop on stop.
''' </summary>
Module ServiceHost
    Sub Main()
        System.ServiceProcess.ServiceBase.Run(New ValtatiaAIService)
    End Sub
End Module
