Imports System.IO.Ports
Imports System.Threading

''' <summary>
''' Mono never raises SerialPort.DataReceived. Pollen, called after port.Open(), starts a background
''' thread that calls the port's DataReceived handler while the port is open and bytes wait. On .NET,
''' which raises the event itself, it does nothing.
''' </summary>
Module SerialEmpfang
    Private ReadOnly gepollt As New HashSet(Of SerialPort)

    Public Sub Pollen(ByVal port As SerialPort, ByVal handler As SerialDataReceivedEventHandler)
        If Type.GetType("Mono.Runtime") Is Nothing Then Exit Sub
        SyncLock gepollt
            If Not gepollt.Add(port) Then Exit Sub
        End SyncLock
        Dim t As New Thread(Sub()
                                Do
                                    SyncLock gepollt
                                        If Not port.IsOpen Then
                                            gepollt.Remove(port)
                                            Exit Do
                                        End If
                                    End SyncLock
                                    Try
                                        If port.BytesToRead > 0 Then handler(port, Nothing)
                                    Catch ex As Exception
                                        Console.WriteLine(ex.Message)
                                    End Try
                                    Thread.Sleep(5)
                                Loop
                            End Sub)
        t.IsBackground = True
        t.Start()
    End Sub
End Module
