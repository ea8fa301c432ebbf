' Part of the SQL Server Express stand-in: checks the SSPI token of an integrated login with the system's
' GSSAPI (MIT Kerberos) against the service key in KRB5_KTNAME, and gives the client's principal name.
Imports System.Runtime.InteropServices

Public Module Gss
    <StructLayout(LayoutKind.Sequential)>
    Private Structure GssBuffer
        Public Length As IntPtr
        Public Value As IntPtr
    End Structure

    Private Const GssLib As String = "libgssapi_krb5.so.2"

    <DllImport(GssLib)> Private Function gss_accept_sec_context(ByRef minor As UInteger, ByRef context As IntPtr, ByVal cred As IntPtr, ByRef input As GssBuffer, ByVal bindings As IntPtr, ByRef srcName As IntPtr, ByVal mech As IntPtr, ByRef output As GssBuffer, ByVal flags As IntPtr, ByVal timeRec As IntPtr, ByVal delegated As IntPtr) As UInteger
    End Function
    <DllImport(GssLib)> Private Function gss_display_name(ByRef minor As UInteger, ByVal name As IntPtr, ByRef output As GssBuffer, ByVal type As IntPtr) As UInteger
    End Function
    <DllImport(GssLib)> Private Function gss_release_buffer(ByRef minor As UInteger, ByRef buffer As GssBuffer) As UInteger
    End Function
    <DllImport(GssLib)> Private Function gss_release_name(ByRef minor As UInteger, ByRef name As IntPtr) As UInteger
    End Function
    <DllImport(GssLib)> Private Function gss_delete_sec_context(ByRef minor As UInteger, ByRef context As IntPtr, ByVal output As IntPtr) As UInteger
    End Function

    ''' <summary>The principal whose token this is, or Nothing when the token does not prove it.</summary>
    Public Function AcceptLogin(ByVal token As Byte()) As String
        Dim minor As UInteger
        Dim context As IntPtr = IntPtr.Zero
        Dim name As IntPtr = IntPtr.Zero
        Dim output As New GssBuffer
        Dim input As New GssBuffer With {.Length = New IntPtr(token.Length), .Value = Marshal.AllocHGlobal(token.Length)}
        Try
            Marshal.Copy(token, 0, input.Value, token.Length)
            ' Unlike SQL Server, which continues an SSPI exchange over more rounds and returns its
            ' reply token, any non-zero status here, a request to continue included, refuses the
            ' login, and the reply token is released unsent.
            If gss_accept_sec_context(minor, context, IntPtr.Zero, input, IntPtr.Zero, name, IntPtr.Zero, output, IntPtr.Zero, IntPtr.Zero, IntPtr.Zero) <> 0 Then
                Console.WriteLine("Integrated login refused (GSSAPI minor status " & minor & ")")
                Return Nothing
            End If
            gss_release_buffer(minor, output)
            Dim display As New GssBuffer
            gss_display_name(minor, name, display, IntPtr.Zero)
            Dim principal As String = Marshal.PtrToStringAnsi(display.Value, display.Length.ToInt32())
            gss_release_buffer(minor, display)
            Return principal
        Catch ex As DllNotFoundException
            Return Nothing
        Finally
            Marshal.FreeHGlobal(input.Value)
            If name <> IntPtr.Zero Then gss_release_name(minor, name)
            If context <> IntPtr.Zero Then gss_delete_sec_context(minor, context, IntPtr.Zero)
        End Try
    End Function
End Module
