Imports System.Web.UI

Public Class GenFunction

    ' Registers the script through the ScriptManager, so that it runs after full and async postbacks alike.
    Public Sub RunScript(ByVal Pg As Page, ByVal Script As String, ByVal AddScriptTags As Boolean)
        ScriptManager.RegisterStartupScript(Pg, Pg.GetType(), "RunScript", Script, AddScriptTags)
    End Sub

End Class
