<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's windows as a user would: a modal dialog or message box that a click
''' opens is answered from a WinForms Timer, so the test goes through the real buttons, and any
''' window nobody waits for is closed and reported, so that no test hangs.
''' </summary>
Friend Module Ui
    Private ReadOnly waiters As New Stack(Of Waiter)
    Private ReadOnly handled As New HashSet(Of Form)

    Private Class Waiter
        Public Answer As Action(Of Form)
        Public Opened As Form
        Public Unexpected As String
    End Class

    ''' <summary>A fresh main window, made and shown as Sub Main does.</summary>
    Function StartForm1() As Form1
        Global.JavaScriptGenerator.My.MyProject.Forms.Form1 = Nothing
        Global.JavaScriptGenerator.My.MyProject.Forms.Form1.Show()
        Return Global.JavaScriptGenerator.My.MyProject.Forms.Form1
    End Function

    ''' <summary>
    ''' Clicks the button and returns the modal window it opened (Nothing if none), after answer
    ''' has run on it; the window is closed if answer leaves it open.
    ''' </summary>
    Function Modal(button As Button, Optional answer As Action(Of Form) = Nothing) As Form
        Dim w As New Waiter With {.Answer = answer}
        waiters.Push(w)
        Using tmr As New Timer With {.Interval = 20}
            AddHandler tmr.Tick, Sub() Tick(w)
            tmr.Start()
            button.PerformClick()
        End Using
        waiters.Pop()
        Assert.True(w.Unexpected Is Nothing, "unexpected: " & w.Unexpected)
        Return w.Opened
    End Function

    Private Sub Tick(w As Waiter)
        If waiters.Peek() IsNot w Then Return
        Dim top As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(
            Function(f) f.Modal AndAlso f.Visible AndAlso Not handled.Contains(f))
        If top Is Nothing Then Return
        handled.Add(top)
        If w.Opened Is Nothing Then
            w.Opened = top
            ' Posted, so that this timer keeps ticking while the answer opens windows of its own.
            top.BeginInvoke(Sub()
                                Try
                                    If w.Answer IsNot Nothing Then w.Answer(top)
                                Catch ex As Exception
                                    w.Unexpected = ex.ToString()
                                Finally
                                    If Not top.IsDisposed AndAlso top.Visible Then top.Close()
                                End Try
                            End Sub)
        Else
            w.Unexpected = Message(top)
            top.Close()
        End If
    End Sub

    ''' <summary>The text of a message box (Mono draws it from this field), else the title.</summary>
    Function Message(box As Form) As String
        Dim field = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(field Is Nothing, box.Text, CStr(field.GetValue(box)))
    End Function

    ''' <summary>First step: picks the type and its first event, names the control, clicks Start Method.</summary>
    Sub StartMethod(frm As Form1, type As Integer, name As String)
        frm.ddlControlType.SelectedIndex = type
        frm.ddlControlEvent.SelectedIndex = 0
        frm.txtControlName.Text = name
        Assert.Null(Modal(frm.btnStartBuildEvent))
    End Sub
End Module
