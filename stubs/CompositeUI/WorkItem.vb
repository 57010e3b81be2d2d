' Stand-in for the Composite UI Application Block's WorkItem: only the members the module and
' the shell's part call. Items are kept by id; services by the type they are registered as.
Imports System.Reflection

Namespace Global.Microsoft.Practices.CompositeUI

    Public Class WorkItem
        Public ReadOnly Property Items As New WorkItemItems
        Public ReadOnly Property Services As ServiceCollection

        Public Sub New()
            Services = New ServiceCollection(Me)
        End Sub

        ''' <summary>This stand-in has no child WorkItems, so every WorkItem is its own root.</summary>
        Public ReadOnly Property RootWorkItem As WorkItem
            Get
                Return Me
            End Get
        End Property
    End Class

    Public Class WorkItemItems
        Private ReadOnly _items As New Dictionary(Of String, Object)

        Public Sub Add(Of TItem)(ByVal item As TItem, ByVal id As String)
            If _items.ContainsKey(id) Then
                Throw New ArgumentException("An item with id '" & id & "' is already in the WorkItem.", "id")
            End If
            _items.Add(id, item)
        End Sub

        Public Function Contains(ByVal id As String) As Boolean
            Return _items.ContainsKey(id)
        End Function

        Public Function [Get](ByVal id As String) As Object
            Dim item As Object = Nothing
            _items.TryGetValue(id, item)
            Return item
        End Function

        ''' <summary>
        ''' Removes that very object, compared by reference, under whatever id it has. Generic, so that
        ''' a boxed value passed in as ValueType is not copied on the way, as an Object argument is.
        ''' </summary>
        Public Sub Remove(Of TItem)(ByVal item As TItem)
            For Each pair In _items
                If pair.Value Is DirectCast(item, Object) Then
                    _items.Remove(pair.Key)
                    Return
                End If
            Next
        End Sub
    End Class

    Public Class ServiceCollection
        Private ReadOnly _owner As WorkItem
        Private ReadOnly _services As New Dictionary(Of Type, Object)
        Private ReadOnly _onDemand As New Dictionary(Of Type, Type)

        Friend Sub New(ByVal owner As WorkItem)
            _owner = owner
        End Sub

        Public Sub Add(Of TService)(ByVal instance As TService)
            _services(GetType(TService)) = instance
        End Sub

        ''' <summary>Registers TService under TRegisterAs; it is built on the first Get.</summary>
        Public Sub AddOnDemand(Of TService, TRegisterAs)()
            _onDemand(GetType(TRegisterAs)) = GetType(TService)
        End Sub

        Public Function [Get](Of TService)(ByVal ensureExists As Boolean) As TService
            Dim service As Object = [Get](GetType(TService))
            If service Is Nothing AndAlso ensureExists Then
                Throw New InvalidOperationException("No service is registered as " & GetType(TService).FullName & ".")
            End If
            Return DirectCast(service, TService)
        End Function

        Private Function [Get](ByVal registeredAs As Type) As Object
            If registeredAs Is GetType(WorkItem) Then Return _owner
            Dim service As Object = Nothing
            If _services.TryGetValue(registeredAs, service) Then Return service
            Dim serviceType As Type = Nothing
            If Not _onDemand.TryGetValue(registeredAs, serviceType) Then Return Nothing
            service = Activator.CreateInstance(serviceType)
            _onDemand.Remove(registeredAs)
            _services(registeredAs) = service
            For Each prop As PropertyInfo In serviceType.GetProperties()
                If prop.IsDefined(GetType(ServiceDependencyAttribute), True) Then
                    prop.SetValue(service, [Get](prop.PropertyType))
                End If
            Next
            Return service
        End Function
    End Class

End Namespace
