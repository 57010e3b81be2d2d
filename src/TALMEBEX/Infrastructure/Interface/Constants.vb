Namespace Global.TALMEBEX.Infrastructure.Interface.Constants
    ''' <summary>
    ''' Base classes of the module's Constants classes. Nothing reads a member, so they hold none.
    ''' </summary>
    Public Class CommandNames
    End Class

    Public Class EventTopicNames
    End Class

    Public Class UIExtensionSiteNames
    End Class

    Public Class WorkspaceNames
    End Class
End Namespace
