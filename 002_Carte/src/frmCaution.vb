''' <summary>
''' Connection log: the SQL retry loops and ConnectTestSQL add their messages to Mess.
''' </summary>
Public Class frmCaution

End Class
