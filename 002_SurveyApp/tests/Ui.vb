Imports System.Reflection

''' <summary>Drives the program's forms in a test: answers the modal windows they open and resets the default instances.</summary>
Public Module Ui
    ''' <summary>Texts of the message boxes answered since the last Reset.</summary>
    Public Messages As New List(Of String)

    ''' <summary>Runs action; each modal window opened meanwhile goes to answer, which may work its controls and
    ''' returns the DialogResult that closes it (None leaves it open). Without answer, each one is closed with OK.</summary>
    Public Sub Run(action As Action, Optional answer As Func(Of Form, DialogResult) = Nothing)
        Dim t As New Timer With {.Interval = 50}
        Dim seen As New List(Of Form)
        AddHandler t.Tick, Sub()
                               For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                   If Not f.Modal OrElse Not f.Visible OrElse f.Tag Is t Then Continue For
                                   f.Tag = t
                                   seen.Add(f)
                                   Dim text = MessageText(f)
                                   If text IsNot Nothing Then Messages.Add(text)
                                   Dim r = If(answer Is Nothing, DialogResult.OK, answer(f))
                                   If r <> DialogResult.None Then f.DialogResult = r Else f.Tag = Nothing
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
            t.Dispose()
            ' Mono keeps a closed dialog's owner and lays that owner out when finalizing the dialog (a crash once its fonts are gone).
            seen.ForEach(Sub(f) f.Owner = Nothing)
        End Try
    End Sub

    ''' <summary>Clicks a button as the user would, also on a form that is not shown.</summary>
    Public Sub Click(b As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
    End Sub

    ''' <summary>The control's own Visible flag, whether or not its form is shown (Mono keeps it in is_visible).</summary>
    Public Function VisibleFlag(c As Control) As Boolean
        Return CBool(GetType(Control).GetField("is_visible", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(c))
    End Function

    ''' <summary>The text of a message box, or Nothing for another form.</summary>
    Public Function MessageText(f As Form) As String
        Dim fld = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(fld Is Nothing, Nothing, CStr(fld.GetValue(f)))
    End Function

    ''' <summary>Closes every open form and drops the program's default form instances and messages.</summary>
    Public Sub Reset()
        Dim forms = SurveyApp.My.MyProject.Forms
        ' Closed dialogs stay hidden, not disposed; Mono would finalize them against their disposed owner and crash the run.
        For Each fld In forms.GetType().GetFields(BindingFlags.Public Or BindingFlags.Instance).Where(Function(x) x.Name.StartsWith("m_"))
            CType(fld.GetValue(forms), Form)?.Dispose()
            fld.SetValue(forms, Nothing)
        Next
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        Messages.Clear()
        Application.DoEvents()
    End Sub
End Module
