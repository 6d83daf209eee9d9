' Shows the deployed version in the Version label on load; clicking Mess clears its text and calls
' Sirial_on on the default Data顧客 form.
Imports System.Windows.Forms.DataVisualization.Charting
Imports Microsoft.SqlServer.Smo
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Data.SqlClient
Imports System.Management
Public Class DataName
#Region "起動"

    Private Sub Label2_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs)

    End Sub

    Private Sub DataName_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' CurrentDeployment is only readable for a ClickOnce network deployment, so a local run
        ' leaves the label empty instead.
        If System.Deployment.Application.ApplicationDeployment.IsNetworkDeployed = True Then
            Version.Text = " Ver " & System.Deployment.Application.ApplicationDeployment.CurrentDeployment.CurrentVersion.ToString()
        Else
            Version.Text = ""
        End If

    End Sub
#End Region

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

    End Sub
    Private Sub Mess_Click(sender As Object, e As EventArgs) Handles Mess.Click
        Mess.Text = ""
        ' My.Forms returns the default Data顧客 instance, creating it on first use.
        My.Forms.Data顧客.Sirial_on()
    End Sub
End Class
