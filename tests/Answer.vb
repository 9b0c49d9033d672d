Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Plays the user for the windows that an action opens, from a timer on the test's own thread:
''' closes each MessageBox and keeps its text, answers each file dialog with a file name (none
''' cancels it) and hands any other new window to onForm, which must close it.
''' </summary>
Module Answer
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    Function Run(action As Action, Optional fileName As String = Nothing, Optional onForm As Action(Of Form) = Nothing) As List(Of String)
        Dim messages As New List(Of String)
        Dim seen As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form))
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                        Dim text As FieldInfo = f.GetType().GetField("msgbox_text", Hidden)
                        Dim dialog = TryCast(f.GetType().GetField("owner", Hidden)?.GetValue(f), FileDialog)
                        If text IsNot Nothing Then
                            messages.Add(CStr(text.GetValue(f)))
                            f.Close()
                        ElseIf dialog IsNot Nothing AndAlso fileName Is Nothing Then
                            f.Close()
                        ElseIf dialog IsNot Nothing Then
                            CType(GetType(FileDialog).GetField("fileNameComboBox", Hidden).GetValue(dialog), ComboBox).Text = fileName
                            CType(GetType(FileDialog).GetField("openSaveButton", Hidden).GetValue(dialog), Button).PerformClick()
                        ElseIf seen.Add(f) Then
                            onForm(f)
                        End If
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return messages
    End Function
End Module
