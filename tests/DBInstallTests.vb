Imports DBInstall

Public Class DBInstallTests
    ''' <summary>Runs Form1 as the program does and waits until it closes itself.</summary>
    Private Shared Function RunForm() As Form1
        Dialogs.Watch()
        Dim form As Form1 = Nothing
        Dim ui As New Threading.Thread(Sub()
                                           form = New Form1
                                           Application.Run(form)
                                       End Sub)
        ui.SetApartmentState(Threading.ApartmentState.STA)
        ui.Start()
        Assert.True(ui.Join(TimeSpan.FromMinutes(2)), "Form1 did not close itself")
        Return form
    End Function

    <Fact>
    Public Sub NoSqlExpress_WarnsAndCloses()
        Dim form = RunForm()
        Assert.Contains("Cannot Contact Local SQL Express Instance", Dialogs.Captions)
        Assert.False(form.installobj.running)
        Assert.Equal(9, form.installobj.Progress)
    End Sub
End Class
