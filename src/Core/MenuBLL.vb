Namespace Cylaza.Mediware.CAS.Core
    Public Class MenuBLL
        ''' <summary>The user's rights in a module (e.g. "LR", lab results), one row each, column CMENU_UNIQUEID.
        ''' The user name, menu type and parent menu are not used here.</summary>
        Public Function GetUserMenuData(ByVal hoCode As String, ByVal userCode As String, ByVal userName As String, ByVal moduleCode As String, ByVal menuType As String, ByVal parentMenu As String) As DataTable
            Return Db.Fill("SELECT cmenu_uniqueid FROM user_rights WHERE ho_code = @p0 AND user_code = @p1 AND module_code = @p2", hoCode, userCode, moduleCode)
        End Function
    End Class
End Namespace
