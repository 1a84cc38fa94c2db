''' <summary>
''' Builds the application object and calls its protected OnCreateMainForm through reflection, then
''' reads the protected MainForm and ShutdownStyle properties declared on
''' WindowsFormsApplicationBase. With language "0" saved, the startup form must be the login Form2.
''' It must show its fields and English texts, and the program must keep running until every form
''' has closed.
''' </summary>
Public Class InicioTests
    <Fact>
    Sub ElProgramaAbreLaVentanaDeConexionEnElIdiomaElegido()
        Limpiar("0")
        Dim app As New SysConfigurator.My.MyApplication()
        Dim tipo = GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase)
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        GetType(SysConfigurator.My.MyApplication).GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Dim principal = CType(tipo.GetProperty("MainForm", flags).GetValue(app), SysConfigurator.Form2)
        Assert.Equal(Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterAllFormsClose, tipo.GetProperty("ShutdownStyle", flags).GetValue(app))
        Abrir(principal)
        Assert.True(principal.TextBox1.Visible AndAlso principal.TextBox2.Visible)
        Assert.Equal("Username", principal.Label3.Text)
        Assert.Equal("Password", principal.Label4.Text)
        Assert.Equal("Sign in", principal.ButtonId.Text)
        principal.Close()
    End Sub
End Class
