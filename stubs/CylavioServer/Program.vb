' Stands in for the Cylavio web service that 001_PelveNex's SOAP proxies call (CylavioWS, CylavioS
' and the exchange-rate service). Start: CylavioServer.exe [--port N] [--data PATH]
Imports System.Configuration
Imports System.IO
Imports System.Threading

Module Program

    Sub Main(ByVal args() As String)
        Dim Port As Integer = CInt(If(ConfigurationManager.AppSettings("Port"), "8731"))
        Dim DataFile As String = If(ConfigurationManager.AppSettings("DataFile"), "CylavioData.xml")

        For i As Integer = 0 To args.Length - 2
            Select Case args(i)
                Case "--port"
                    Port = CInt(args(i + 1))
                Case "--data"
                    DataFile = args(i + 1)
            End Select
        Next
        If Not Path.IsPathRooted(DataFile) Then
            DataFile = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, DataFile)
        End If

        Dim Store As New DataStore(DataFile)
        Dim Host As New SoapHost(Port, Store)
        Host.AddService("/Cylavio.asmx", New CylavioService(Store))
        Host.AddService("/CylavioS.asmx", New CylavioSService(Store))
        Host.AddService("/rates.asmx", New RatesService(Store))
        Host.Start()

        Console.WriteLine("Cylavio service stand-in listening on http://127.0.0.1:" & Port & "/ (data: " & DataFile & ")")
        Thread.Sleep(Timeout.Infinite)
    End Sub

End Module
