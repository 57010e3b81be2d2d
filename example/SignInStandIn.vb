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
        ' Both items are boxed values. Visual Basic copies a boxed value passed as Object, so each is
        ' passed as ValueType for the WorkItem to find that very object.
        For Each id As String In New String() {"SessionID", "SetForLoginAgain"}
            If _rootWorkItem.Items.Contains(id) Then _rootWorkItem.Items.Remove(DirectCast(_rootWorkItem.Items.Get(id), ValueType))
        Next
        _rootWorkItem.Items.Add(Guid.NewGuid(), "SessionID")
    End Sub
End Class
