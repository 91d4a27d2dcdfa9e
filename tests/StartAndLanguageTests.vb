' The start and the language change, with config.ini beside the program as it ships.
Public Class StartAndLanguageTests
    Implements IDisposable

    ''' <summary>
    ''' config.ini is resolved beside the running executable.
    ''' </summary>
    Private ReadOnly iniPath As String = IO.Path.Combine(IO.Path.GetDirectoryName(Application.ExecutablePath), "config.ini")
    Private ReadOnly shipped As String

    ''' <summary>
    ''' xUnit builds a new instance for each test, so the file is snapshotted before every test.
    ''' </summary>
    Public Sub New()
        StartUnits()
        shipped = IO.File.ReadAllText(iniPath)
    End Sub

    ' Each test leaves config.ini as it ships.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Restoring the snapshot undoes any language that a test saved.
        IO.File.WriteAllText(iniPath, shipped)
    End Sub

    Private Function MainWindows() As List(Of formMain)
        Return Application.OpenForms.OfType(Of formMain).ToList()
    End Function

    <Fact> Public Sub StartOpensTheMainWindowInTheSavedLanguage()
        ' Only the lang line is swapped, so the rest of the shipped file stays as it ships.
        IO.File.WriteAllText(iniPath, shipped.Replace("lang=en-GB", "lang=es-ES"))
        Dim app As New DalnoNor.My.MyApplication()
        CallPrivate(app, "OnCreateMainForm")
        ' MainForm is a non-public property of the application base, so it is read by reflection
        ' to get the selector that OnCreateMainForm set.
        Dim selector As formLangSelector = GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(app)
        selector.Show()
        ' The selector is expected to hide itself once it has read the saved language and opened
        ' exactly one main window.
        Assert.True(WaitFor(Function() Not selector.Visible))
        Dim f As formMain = MainWindows().Single()
        Assert.Equal("DalnoNor Setup v1.0", f.Text)
        Assert.Equal("Conectar", f.btnConnect.Text)
        Assert.Equal("127.0.0.1", f.txtIP.Text)
        f.Close()
    End Sub

    <Fact> Public Sub LanguageButtonSavesSpanishAndReopensTheMainWindow()
        Dim f As New formMain("en-GB")
        f.Show()
        Assert.Equal("Connect", f.btnConnect.Text)
        f.btnLanguage.PerformClick()
        ' The language button may either close or hide the main window.
        Assert.True(WaitFor(Function() f.IsDisposed OrElse Not f.Visible))
        Dim selector As formLangSelector = Application.OpenForms.OfType(Of formLangSelector).Single()
        selector.btnEsp.PerformClick()
        Dim lang As String = Nothing
        ' IniFileGetKey returns True when the key exists and fills lang through its ByRef
        ' argument.
        Assert.True(formMain.IniFileGetKey(iniPath, "APPCONFIG", "lang", lang))
        Assert.Equal("es-ES", lang)
        Dim spanish As formMain = MainWindows().Single()
        Assert.Equal("Conectar", spanish.btnConnect.Text)
        Assert.Equal("Canal de salida", spanish.GroupBoxSalida.Text)
        spanish.Close()
    End Sub
End Class
