''' <summary>
''' A wrong entry found when the user leaves its box: the panes' Leave handlers show its message once
''' for each time the user leaves the box, and the box keeps the focus with the entry selected, so that
''' it can be corrected and no other box's handler reads it. The focus is kept by cancelling the move
''' (the box's Validating), not by Focus() from inside Leave. Under Mono, a form raises the Leave of its
''' focused box again when it gets the focus back, as after each message box, and a click into another
''' box leaves this box twice: neither is the user's, and neither shows the message again.
''' </summary>
Friend Module Eingabefehler

    ''' <summary>The box whose message is shown by the user's action now being handled.</summary>
    Private Gemeldet As Control

    Friend Sub Melden(ByVal box As Control, ByVal meldung As String)
        If Not Verlassen(box) Then Exit Sub
        If box IsNot Gemeldet Then
            Gemeldet = box
            MsgBox(meldung)
            box.BeginInvoke(New MethodInvoker(Sub() Gemeldet = Nothing))
        End If
        AddHandler box.Validating, AddressOf Zurueckhalten
    End Sub

    ''' <summary>
    ''' True when the focus really moves away from the box: Mono's second Leave, raised when the form
    ''' is activated again, comes while the box is still the form's innermost active control.
    ''' </summary>
    Friend Function Verlassen(ByVal box As Control) As Boolean
        Dim aktiv As Control = box.FindForm()
        Do While TypeOf aktiv Is ContainerControl AndAlso CType(aktiv, ContainerControl).ActiveControl IsNot Nothing
            aktiv = CType(aktiv, ContainerControl).ActiveControl
        Loop
        Return aktiv IsNot box
    End Function

    Private Sub Zurueckhalten(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        RemoveHandler CType(sender, Control).Validating, AddressOf Zurueckhalten
        e.Cancel = True
        CType(sender, TextBoxBase).SelectAll()
    End Sub

End Module
