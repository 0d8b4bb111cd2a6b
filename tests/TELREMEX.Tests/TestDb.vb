Imports TELREMEX

''' <summary>The settings that point clsDB at the SQL Server stand-in (scripts/test.sh starts it).</summary>
Public Module TestDb
    Public Function Config() As datConfig
        Dim cfg As New datConfig()
        cfg.DS = "127.0.0.1," & If(Environment.GetEnvironmentVariable("SQLSS_PORT"), "14330")
        cfg.IC = "BT4DB"
        cfg.UI = "bt4"
        cfg.PW = "bt4p"
        cfg.LTimeOut = 15
        cfg.RTimeOut = 60
        cfg.STimeOut = 300
        Return cfg
    End Function
End Module
