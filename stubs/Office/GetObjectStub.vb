' Stand-in for Visual Basic's GetObject(, "Word.Application"), which throws error 429 under Mono
' whatever class it is asked for. In the global namespace, so the add-in's unchanged calls bind here.
' It returns the running Word stand-in, and fails as the real one does when none runs.
Public Module GetObjectStandIn
    Public Function GetObject(Optional PathName As String = Nothing, Optional [Class] As String = Nothing) As Object
        If String.IsNullOrEmpty(PathName) AndAlso String.Equals([Class], "Word.Application", StringComparison.OrdinalIgnoreCase) _
            AndAlso Microsoft.Office.Interop.Word.Application.Running IsNot Nothing Then
            Return Microsoft.Office.Interop.Word.Application.Running
        End If
        Err.Raise(429)
        Return Nothing
    End Function
End Module
