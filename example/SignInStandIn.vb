' Stand-in for the shell's sign-in service: every Authenticate opens a fresh session, stored as the
' root WorkItem's "SessionID" item, and clears the "SetForLoginAgain" item the module set.
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Services

Public Class SignInStandIn
    Implements IAuthenticationService

    Private ReadOnly _rootWorkItem As WorkItem

    Public Sub New(ByVal rootWorkItem As WorkItem)
        _rootWorkItem = rootWorkItem
    End Sub

    Public Sub Authenticate() Implements IAuthenticationService.Authenticate
        For Each id As String In New String() {"SessionID", "SetForLoginAgain"}
            If _rootWorkItem.Items.Contains(id) Then _rootWorkItem.Items.Remove(_rootWorkItem.Items.Get(id))
        Next
        _rootWorkItem.Items.Add(Guid.NewGuid(), "SessionID")
    End Sub
End Class
