''' <summary>
''' Holds settings as public fields: two connection strings, an install location, a running flag, a
''' job list, and retention values (60 days for reports, log retention kept as the text "30"); its
''' load and button handlers run no code.
''' </summary>
Public Class Form1
    Public REPORTDBCONSTRING As String = ""
    Public dbconstring As String = ""
    Public Instloc As String = ""
    Public threadrunning As Boolean = False
    Public jobstoupdate As New ArrayList
    Public reportretentiondays As Integer = 60
    Public logretain As String = "30"

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

    End Sub
  
End Class
