''' <summary>
''' Chooses the UI language, opens the main form in it, and keeps the choice in an INI file next to
''' the executable. The parameterless constructor reads the saved language, opens the main form at
''' once and marks the selector to close when shown. The Boolean constructor leaves the selector
''' open for the user instead. Each button saves its language id, opens the main form with it and
''' closes the selector.
''' </summary>
Public Class formLangSelector
    Public Const english_id As String = "en-GB"
    Public Const spanish_id As String = "es-ES"
    Dim autoClose As Boolean = False

    Public Sub New()
        On Error Resume Next
        ' Este llamado es exigido por el diseñador.
        InitializeComponent()
        Dim iniFilePath As String = IO.Path.Combine(IO.Path.GetFullPath(IO.Path.GetDirectoryName(Application.ExecutablePath)), formMain.INI_FILENAME)
        Dim lang As String = Nothing

        ' If the key is missing, or holds anything other than the two supported ids, the language
        ' falls back to English, so "fr-FR" becomes "en-GB".
        If formMain.IniFileGetKey(iniFilePath, formMain.INI_SECTION, formMain.INI_KEY_LANGUAGE, lang) = False Then
            lang = english_id
        Else
            If lang <> spanish_id And lang <> english_id Then
                lang = english_id
            End If
        End If

        autoClose = True

        Dim mainForm As formMain = New formMain(lang)
        mainForm.Show()
    End Sub

    Public Sub New(ByVal change As Boolean)
        On Error Resume Next
        ' Este llamado es exigido por el diseñador.
        InitializeComponent()

        autoClose = False
    End Sub

    Protected Overrides Sub OnShown(ByVal e As EventArgs)
        On Error Resume Next
        MyBase.OnShown(e)

        If (autoClose) Then
            Me.Close()
        End If
    End Sub

    Private Sub btnEsp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEsp.Click
        On Error Resume Next
        Dim iniFilePath As String = IO.Path.Combine(IO.Path.GetFullPath(IO.Path.GetDirectoryName(Application.ExecutablePath)), formMain.INI_FILENAME)
        Dim mainForm As formMain

        ' The id is saved before the main form opens, so the next parameterless start reads this
        ' choice.
        formMain.IniFileSetKey(iniFilePath, formMain.INI_SECTION, formMain.INI_KEY_LANGUAGE, spanish_id)
        mainForm = New formMain(spanish_id)
        mainForm.Show()

        Me.Close()
    End Sub

    Private Sub btnEng_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEng.Click
        On Error Resume Next
        Dim iniFilePath As String = IO.Path.Combine(IO.Path.GetFullPath(IO.Path.GetDirectoryName(Application.ExecutablePath)), formMain.INI_FILENAME)
        Dim mainForm As formMain

        formMain.IniFileSetKey(iniFilePath, formMain.INI_SECTION, formMain.INI_KEY_LANGUAGE, english_id)
        mainForm = New formMain(english_id)
        mainForm.Show()

        Me.Close()
    End Sub
End Class
