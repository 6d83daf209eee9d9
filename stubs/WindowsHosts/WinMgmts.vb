' Stand-in for the WMI scripting moniker GetObject("winmgmts:\\.\root\cimv2") (Set通信設定 and
' Module1.SqlAndUtilities GetUseComNo), which Mono cannot create. This module is in the global
' namespace, so for the callers' unqualified GetObject it is found before
' Microsoft.VisualBasic.Interaction.GetObject (imported); other monikers are handed on to that one.
' ExecQuery of Win32_PNPEntity gives the serial ports here: first the device paths in SERIALSTANDIN_PORTS
' that exist (separated by ':', e.g. a socat pty link /tmp/ttyV0), then Mono's SerialPort.GetPortNames()
' (/dev/ttyS*, /dev/ttyUSB*, ...). Each Name is "Serial port (<path>)": the text in the brackets, which
' the callers cut out as the port name, is what SerialPort opens under Mono (a COMn name would be opened
' as a file of that name in the working directory).
Imports System.IO

Public Module WinMgmts
    Public Function GetObject(Optional PathName As String = Nothing, Optional [Class] As String = Nothing) As Object
        If PathName IsNot Nothing AndAlso PathName.StartsWith("winmgmts:", StringComparison.OrdinalIgnoreCase) Then
            Return New WbemScripting.SWbemServices
        End If
        Return Interaction.GetObject(PathName, [Class])
    End Function
End Module

Namespace WbemScripting

    Public Class SWbemServices
        Public Function ExecQuery(query As String) As List(Of SWbemObject)
            If query.IndexOf("Win32_PNPEntity", StringComparison.OrdinalIgnoreCase) < 0 Then
                Throw New NotSupportedException("Query not supported here: " & query)
            End If
            Dim ports As New List(Of String)
            For Each p As String In If(Environment.GetEnvironmentVariable("SERIALSTANDIN_PORTS"), "").Split({":"c}, StringSplitOptions.RemoveEmptyEntries)
                If File.Exists(p) Then ports.Add(p)
            Next
            ports.AddRange(IO.Ports.SerialPort.GetPortNames().Except(ports))
            Return ports.Select(Function(p) New SWbemObject With {.Name = "Serial port (" & p & ")"}).ToList
        End Function
    End Class

    Public Class SWbemObject
        Public Property Name As String
    End Class

End Namespace
