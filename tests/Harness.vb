Imports System.Reflection

' Runs the program's forms against device stand-in units started in this process, answers the
' dialogs the code opens, and reaches the forms' private handlers as their controls raise them.
Public Module Harness
    Private hostStarted As UnitHost

    ' Starts the given units (each "ip,firmware") in place of any started before.
    Public Function StartUnits(ParamArray specs As String()) As List(Of Unit)
        If hostStarted IsNot Nothing Then hostStarted.Stop()
        Dim units As New List(Of Unit)
        For Each spec In specs
            Dim f As String() = spec.Split(","c)
            units.Add(New Unit(f(0), f(1), "02-00-00-00-00-0" & (units.Count + 1), "DN" & (1001 + units.Count)))
        Next
        hostStarted = New UnitHost(units)
        hostStarted.Start()
        Return units
    End Function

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
    Public Function Answering(answer As DialogResult, action As Action) As List(Of String)
        Dim seen As New List(Of String)
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                        If f.GetType().Name = "MessageBoxForm" Then
                                            seen.Add(String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text)) & " " & GetMessageText(f))
                                            f.DialogResult = answer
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

    Private Function GetMessageText(f As Form) As String
        Dim field As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(field Is Nothing, "", CStr(field.GetValue(f)))
    End Function
End Module
