' Stand-in for Microsoft Outlook's interop assembly (Microsoft.Office.Interop.Outlook): only the members the program calls.
' Display and Send write the message as text to <program folder>/outlook_<n>.txt (next free n, one file per message, rewritten by Send after Display):
' a line "[Display]" or "[Send]", the lines "To: ", "CC: ", "BCC: ", "Subject: ", an empty line and the body.

Public Class Application
    Public Function CreateItem(ItemType As OlItemType) As Object
        Return New MailItem
    End Function
End Class

Public Class MailItem
    Private archivo As String

    Public Property [To] As String
    Public Property CC As String
    Public Property BCC As String
    Public Property Subject As String
    Public Property Body As String

    Public Sub Display(Optional Modal As Object = Nothing)
        Escribir("Display")
    End Sub

    Public Sub Send()
        Escribir("Send")
    End Sub

    Private Sub Escribir(accion As String)
        If archivo Is Nothing Then
            Dim n As Integer = 1
            Do While File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "outlook_" & n & ".txt"))
                n += 1
            Loop
            archivo = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "outlook_" & n & ".txt")
        End If
        File.WriteAllText(archivo, "[" & accion & "]" & vbLf & "To: " & [To] & vbLf & "CC: " & CC & vbLf & "BCC: " & BCC & vbLf &
                          "Subject: " & Subject & vbLf & vbLf & Body)
    End Sub
End Class

Public Enum OlItemType
    olMailItem = 0
End Enum
