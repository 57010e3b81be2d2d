' Stand-in for the Composite UI Application Block's attributes and authentication service
' contract: only what the module uses.
Namespace Global.Microsoft.Practices.CompositeUI
    ''' <summary>Marks a property or parameter to be set from the WorkItem's services.</summary>
    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Parameter)>
    Public Class ServiceDependencyAttribute
        Inherits Attribute
    End Class

    ''' <summary>Base of a module's initializer, which the shell calls to register the module.</summary>
    Public MustInherit Class ModuleInit
        Public Overridable Sub AddServices()
        End Sub

        Public Overridable Sub Load()
        End Sub
    End Class
End Namespace

Namespace Global.Microsoft.Practices.CompositeUI.Services
    ''' <summary>Signs the user in; the shell hands in its own implementation.</summary>
    Public Interface IAuthenticationService
        Sub Authenticate()
    End Interface
End Namespace

Namespace Global.Microsoft.Practices.ObjectBuilder
    ''' <summary>Marks the constructor to build an object through.</summary>
    <AttributeUsage(AttributeTargets.Constructor)>
    Public Class InjectionConstructorAttribute
        Inherits Attribute
    End Class
End Namespace
