Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices
Imports Xunit

''' <summary>
''' Checks the startup wiring of My.MyApplication without starting its message loop.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MyApplicationShowsSplashThenListForm()
        Dim app As New Global.Mymixi.My.MyApplication()
        Dim flags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim base = GetType(WindowsFormsApplicationBase)
        ' Both creation hooks are protected, so reflection calls them directly to fill MainForm
        ' and SplashScreen.
        base.GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        base.GetMethod("OnCreateSplashScreen", flags).Invoke(app, Nothing)
        ' Same requires the default instances from My.MyProject.Forms, not just forms of matching
        ' type.
        Assert.Same(Global.Mymixi.My.MyProject.Forms.listForm, base.GetProperty("MainForm", flags).GetValue(app))
        Assert.Same(Global.Mymixi.My.MyProject.Forms.SplashScreen1, base.GetProperty("SplashScreen", flags).GetValue(app))
    End Sub
End Class
