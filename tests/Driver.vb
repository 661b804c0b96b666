Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports System.Windows.Forms
Imports AllThumbs

' Works the program as a user does: starts it through its own Main on a thread of its own,
' answers each window as it opens, and presses the buttons of the main window from inside
' its message loop.
Friend Module Driver

    Private failure As Exception

    ' Starts the program, answers the licence dialog with Accept or Decline and, once the main
    ' window is up, runs work on it and closes it. Returns the main window, or Nothing when it
    ' never opened; fails with the first fault seen inside.
    Function RunProgram(accept As Boolean, work As Action(Of Form1)) As Form1
        Dim main As Form1 = Nothing
        failure = Nothing
        Dim ui As New Thread(
            Sub()
                Try
                    WhenDialog(Sub(eula)
                                   With DirectCast(eula, FreeEULA)
                                       If accept Then .btnAccept.PerformClick() Else .btnDecline.PerformClick()
                                   End With
                                   WhenOpen(Function(f) TypeOf f Is Form1,
                                            Sub(f)
                                                main = DirectCast(f, Form1)
                                                If work IsNot Nothing Then work(main)
                                            End Sub)
                               End Sub)
                    AllThumbs.My.MyApplication.Main(New String() {})
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.IsBackground = True
        ui.Start()
        If Not ui.Join(60000) Then Throw New TimeoutException("the program did not end")
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
        Return main
    End Function

    ' Once a window that matches is open, acts on it, then closes it if it is still open.
    Sub WhenOpen(matches As Func(Of Form, Boolean), act As Action(Of Form))
        Dim poll As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler poll.Tick,
            Sub()
                Dim win = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso matches(f))
                If win Is Nothing Then Return
                poll.Stop()
                Try
                    act(win)
                Catch ex As Exception
                    If failure Is Nothing Then failure = ex
                Finally
                    If Not win.IsDisposed AndAlso win.Visible Then win.Close()
                End Try
            End Sub
        poll.Start()
    End Sub

    Sub WhenDialog(act As Action(Of Form))
        WhenOpen(Function(f) f.Modal, act)
    End Sub

    ' Presses a "..." button; in the folder dialog selects path in the tree, then presses OK, or
    ' Cancel when ok is False.
    Sub ChooseFolder(button As Button, path As String, ok As Boolean)
        WhenDialog(Sub(dialog)
                       Dim tree = dialog.Controls.OfType(Of TreeView)().Single()
                       Dim node = tree.Nodes(0).Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = "My Computer")
                       node.Expand()
                       node = node.Nodes(0)
                       For Each part In path.Split("/"c).Where(Function(p) p <> "")
                           node.Expand()
                           node = node.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = part)
                       Next
                       tree.SelectedNode = node
                       dialog.Controls.OfType(Of Button)().Single(Function(b) b.Text = If(ok, "OK", "Cancel")).PerformClick()
                   End Sub)
        button.PerformClick()
    End Sub

    ' Presses the button and returns the caption and text of the message box that it shows,
    ' after pressing its OK.
    Function MessageOf(button As Button) As String
        Dim shown As String = Nothing
        WhenDialog(Sub(box)
                       Dim text = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                       shown = box.Text & ": " & CStr(text.GetValue(box))
                       box.Controls.OfType(Of Button)().Single(Function(b) b.Text = "OK").PerformClick()
                   End Sub)
        button.PerformClick()
        Return shown
    End Function

    ' Types value into a box and moves the focus on, as leaving the box does.
    Sub TypeInto(box As TextBox, value As String)
        box.Focus()
        box.Text = value
        box.FindForm().SelectNextControl(box, True, True, True, True)
    End Sub

End Module
