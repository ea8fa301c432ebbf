''' <summary>
''' Closes the modal message boxes that the parts show, and keeps their captions for the tests.
''' </summary>
Public Class Dialogs
    Public Shared ReadOnly Captions As New List(Of String)
    Private Shared watcher As Threading.Thread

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
