<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test builds and shows a fresh Form1, drives it through controls and menu items looked up by
''' name, then checks list rows, button state or other open forms. Parallel test runs are disabled
''' because several tests read Application.OpenForms, which the whole process shares.
''' </summary>
Public Class Form1Tests

    Private Shared Function Find(ByVal form As Form, ByVal name As String) As Control
        ' The True argument searches nested containers too. Only the first match is returned, and
        ' a missing name throws because the result array is empty.
        Return form.Controls.Find(name, True)(0)
    End Function

    Private Shared Sub ClickMenu(ByVal form As Form, ByVal menu As String, ByVal item As String)
        ' Needs the form's MainMenuStrip to be set. Both the top-level menu and the dropdown item
        ' are looked up by their Name, not their caption.
        CType(form.MainMenuStrip.Items(menu), ToolStripMenuItem).DropDownItems(item).PerformClick()
    End Sub

    <Fact>
    Public Sub StartShowsTheListInDetailsViewWithItsColumnsAndFourRetries()
        Using form As New Form1
            form.Show()
            Dim list As ListView = CType(Find(form, "ListView1"), ListView)
            Assert.Equal(View.Details, list.View)
            Assert.Equal({"Count", "Host", "Status", "Time"}, list.Columns.Cast(Of ColumnHeader).Select(Function(column) column.Text))
            Assert.Equal("4", Find(form, "RetriesTextBox").Text)
        End Using
    End Sub

    <Fact>
    Public Sub HostBoxFirstClickClearsItAndEveryClickTurnsItBlack()
        Using form As New Form1
            form.Show()
            Dim host As Control = Find(form, "HostTextBox")
            ' OnMouseClick is protected, so reflection raises the MouseClick event directly.
            ' Setting Text or calling PerformClick would not fire it.
            Dim onMouseClick = GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            ' Left button, one click, at point (5, 5), no wheel movement.
            Dim click = New Object() {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)}
            onMouseClick.Invoke(host, click)
            Assert.Equal("", host.Text)
            Assert.Equal(Color.Black, host.ForeColor)
            ' After text is entered, a second click leaves it unchanged, so only the first click
            ' clears the box.
            host.Text = "127.0.0.1"
            onMouseClick.Invoke(host, click)
            Assert.Equal("127.0.0.1", host.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StartPingAddsARowForEachAttemptThenRestoresTheButton()
        Using form As New Form1
            form.Show()
            Find(form, "HostTextBox").Text = "127.0.0.1"
            Find(form, "RetriesTextBox").Text = "2"
            Dim button As Button = CType(Find(form, "PingButton"), Button)
            ' The assertions run right after PerformClick, so every ping attempt must finish
            ' inside the click handler.
            button.PerformClick()
            Dim list As ListView = CType(Find(form, "ListView1"), ListView)
            Assert.Equal(2, list.Items.Count)
            For i As Integer = 0 To 1
                Dim row = list.Items(i).SubItems
                Assert.Equal(CStr(i + 1), row(0).Text)
                Assert.Equal("Pinging 127.0.0.1", row(1).Text)
                Assert.Equal("Reply", row(2).Text)
                ' The Time value varies, so only its numeric form is checked.
                Assert.True(IsNumeric(row(3).Text))
            Next
            Assert.Equal("Start Ping", button.Text)
            Assert.True(button.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub AFailedPingShowsTheErrorSkipsTheRestAndTheNextStartPingsAgain()
        Using form As New Form1
            form.Show()
            Dim host As Control = Find(form, "HostTextBox")
            Dim button As Button = CType(Find(form, "PingButton"), Button)
            Dim list As ListView = CType(Find(form, "ListView1"), ListView)
            ' Names under .invalid never resolve, so the first attempt fails.
            host.Text = "no-such-host.invalid"
            Find(form, "RetriesTextBox").Text = "3"
            Dim boxes As Integer = 0
            ' The failure shows a window that would block PerformClick. This timer still ticks
            ' inside that window's message loop and closes every other open form every 200 ms.
            ' ToArray takes a snapshot first, because closing a form changes OpenForms.
            Using closer As New Timer With {.Interval = 200}
                AddHandler closer.Tick, Sub()
                                            For Each open As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                                If open IsNot form Then
                                                    boxes += 1
                                                    open.Close()
                                                End If
                                            Next
                                        End Sub
                closer.Start()
                button.PerformClick()
            End Using
            ' Exactly one error window and one row show that the other two retries were skipped.
            Assert.Equal(1, boxes)
            Assert.Equal(1, list.Items.Count)
            Assert.Equal("Start Ping", button.Text)
            Assert.True(button.Enabled)

            host.Text = "127.0.0.1"
            button.PerformClick()
            ' Retries is still 3, so this run must leave three rows, with a Reply in the third.
            Assert.Equal(3, list.Items.Count)
            Assert.Equal("Reply", list.Items(2).SubItems(2).Text)
        End Using
    End Sub

    <Fact>
    Public Sub FileExitClosesTheWindow()
        ' There is no Using block here, because Exit should already dispose the form.
        Dim form As New Form1
        form.Show()
        ClickMenu(form, "FileToolStripMenuItem", "ExitToolStripMenuItem")
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub HelpAboutOpensTheAboutBoxWithTheVersionAndOkClosesIt()
        Using form As New Form1
            form.Show()
            ClickMenu(form, "HelpToolStripMenuItem", "ABoutToolStripMenuItem")
            ' Single throws unless exactly one about box is open, and the box must be modeless or
            ' PerformClick above would block.
            Dim about As AboutBox1 = Application.OpenForms.OfType(Of AboutBox1)().Single()
            Assert.Equal("Version " & My.Application.Info.Version.ToString(), Find(about, "LabelVersion").Text)
            CType(Find(about, "OKButton"), Button).PerformClick()
            Assert.True(about.IsDisposed)
        End Using
    End Sub
End Class
