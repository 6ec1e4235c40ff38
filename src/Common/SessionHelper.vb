Imports System.Web

Namespace Pelravia.Common

    ''' <summary>The signed-in user, kept in the session under "User".</summary>
    Public Class SessionHelper
        Public Shared ReadOnly Property User() As SessionUser
            Get
                Return CType(HttpContext.Current.Session("User"), SessionUser)
            End Get
        End Property
    End Class

    <Serializable()>
    Public Class SessionUser
        Public Property OrgElementId As Integer
    End Class

End Namespace
