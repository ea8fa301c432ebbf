''' <summary>
''' Closes the modal message boxes that the parts show, and keeps their captions for the tests.
''' </summary>
Public Class Dialogs
    Public Shared ReadOnly Captions As New List(Of String)
    Private Shared watcher As Threading.Thread

    ''' <summary>
    ''' Runs a window on its own thread, acts on it there, and closes it once done says so; with no
    ''' done, waits until the window closes itself.
    ''' </summary>
    Public Shared Function Run(Of T As Form)(ByVal create As Func(Of T), Optional ByVal act As Action(Of T) = Nothing, Optional ByVal done As Func(Of T, Boolean) = Nothing, Optional ByVal minutes As Integer = 1) As T
        Watch()
        Captions.Clear()
        ' A new start of the program has no pooled connections.
        SqlClient.SqlConnection.ClearAllPools()
        Dim form As T = Nothing
        Dim ui As New Threading.Thread(Sub()
                                           form = create()
                                           If act IsNot Nothing Then AddHandler form.Shown, Sub() act(form)
                                           Application.Run(form)
                                       End Sub)
        ui.SetApartmentState(Threading.ApartmentState.STA)
        ui.Start()
        Dim until As Date = Date.Now.AddMinutes(minutes)
        Dim closing As Boolean = False
        Do Until ui.Join(200)
            If Date.Now > until Then Assert.True(False, "the window did not finish; boxes: " & String.Join("|", Captions))
            If Not closing AndAlso done IsNot Nothing AndAlso form IsNot Nothing AndAlso form.IsHandleCreated AndAlso done(form) Then
                closing = True
                Threading.Thread.Sleep(500)
                form.Invoke(Sub() form.Close())
            End If
        Loop
        Return form
    End Function

    Public Shared Sub Watch()
        If watcher IsNot Nothing Then Return
        watcher = New Threading.Thread(AddressOf CloseBoxes)
        watcher.IsBackground = True
        watcher.Start()
    End Sub

    Private Shared Sub CloseBoxes()
        Do
            Threading.Thread.Sleep(200)
            Try
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If f.GetType.Name.Contains("MessageBox") AndAlso f.Visible Then
                        SyncLock Captions
                            Captions.Add(f.Text)
                        End SyncLock
                        f.Invoke(Sub() f.Close())
                    End If
                Next
            Catch ex As Exception
            End Try
        Loop
    End Sub
End Class
