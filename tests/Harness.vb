Imports System.Reflection

' Forms and the stand-in units' fixed port are shared: one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs the program's forms against device stand-in units started in this process, answers the
' dialogs the code opens, and reaches the forms' private handlers as their controls raise them.
Public Module Harness
    Private hostStarted As UnitHost

    ' Starts the given units (each "ip,firmware") in place of any started before.
    Public Function StartUnits(ParamArray specs As String()) As List(Of Unit)
        If hostStarted IsNot Nothing Then hostStarted.Stop()
        ' Windows a failed test left open.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            f.Close()
        Next
        ' A window opened in Spanish leaves its culture on the thread.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("en")
        Dim units As New List(Of Unit)
        For Each spec In specs
            units.Add(Unit.FromSpec(spec, units.Count + 1))
        Next
        hostStarted = New UnitHost(units)
        hostStarted.Start()
        Return units
    End Function

    ' The main window as the selector opens it, connected to the unit at ip through its own button.
    Public Function ConnectMain(ip As String, Optional lang As String = "en-GB") As formMain
        Dim f As New formMain(lang)
        f.Show()
        f.Activate()
        f.txtIP.Text = ip
        f.btnConnect.PerformClick()
        Assert.True(WaitFor(Function() f.lblLink.BackColor = Color.PaleGreen OrElse f.lblLink.BackColor = Color.LimeGreen))
        Assert.True(WaitFor(Function() f.GroupBoxInfo.Enabled AndAlso f.lblVersion.Text <> "-"))
        Return f
    End Function

    ' Raises a control's event the way the control itself does, e.g. Raise(trackBar, "OnScroll").
    Public Sub Raise(control As Control, onEvent As String)
        control.GetType().GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(EventArgs)}, Nothing).Invoke(control, {EventArgs.Empty})
    End Sub

    ' Pumps the forms' messages until the condition holds or the seconds pass.
    Public Function WaitFor(condition As Func(Of Boolean), Optional seconds As Double = 5) As Boolean
        Dim until As DateTime = DateTime.Now.AddSeconds(seconds)
        Do
            Application.DoEvents()
            If condition() Then Return True
            Threading.Thread.Sleep(20)
        Loop While DateTime.Now < until
        Return condition()
    End Function

    Public Sub Pump(seconds As Double)
        WaitFor(Function() False, seconds)
    End Sub

    ' Calls a form's private member by name.
    Public Function CallPrivate(target As Object, name As String, ParamArray args As Object()) As Object
        Return target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Function

    Public Function GetPrivate(target As Object, name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target)
    End Function

    ' The texts of the message boxes answered while the action ran; each is answered with answer.
    ' Other modal windows that open meanwhile are handed to onDialog.
    Public Function Answering(answer As DialogResult, action As Action, Optional onDialog As Action(Of Form) = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Dim handled As New HashSet(Of Form)
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                        If handled.Contains(f) OrElse Not f.Visible Then Continue For
                                        If f.GetType().Name = "MessageBoxForm" Then
                                            seen.Add(GetMessageText(f))
                                            handled.Add(f)
                                            f.DialogResult = answer
                                        ElseIf f.Modal AndAlso onDialog IsNot Nothing Then
                                            handled.Add(f)
                                            onDialog(f)
                                        End If
                                    Next
                                End Sub
        closer.Start()
        Try
            action()
        Finally
            closer.Stop()
        End Try
        Return seen
    End Function

    ' Answers a file dialog with the given path, as a user typing it and pressing its button.
    Public Function ChooseFile(dialog As FileDialog, path As String) As Action(Of Form)
        Return Sub(f)
                   Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
                   If f IsNot GetType(FileDialog).GetField("form", flags).GetValue(dialog) Then Exit Sub
                   CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dialog), ComboBox).Text = path
                   CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dialog), Button).PerformClick()
               End Sub
    End Function

    Private Function GetMessageText(f As Form) As String
        Dim field As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(field Is Nothing, "", CStr(field.GetValue(f)))
    End Function
End Module

' Tests of the main window connected to one stand-in unit at 127.0.0.21.
Public MustInherit Class ConnectedMainTests
    Protected ReadOnly unit As Unit
    Protected ReadOnly f As formMain

    Protected Sub New()
        unit = StartUnits("127.0.0.21,1.05")(0)
        f = ConnectMain("127.0.0.21")
    End Sub
End Class
