''' <summary>
''' Pings a host a chosen number of times and logs each attempt as a row in a four-column list. The
''' ping button's handler adds a row holding the count and host, then calls Ping, which adds the
''' status and round trip time to that same last row, so Ping must run right after a row is added.
''' When Ping catches an exception it sets the shared ErrorCode, which makes the loop skip its
''' remaining attempts, and the handler resets it to 0 afterwards. The host box starts with the
''' saved host setting and is cleared on its first click.
''' </summary>
Public Class Form1
    Private Shared FirstClick As Boolean = True
    Private Shared ErrorCode As Integer = 0

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        HostTextBox.Text = "<Enter IP address to Ping>"
        ' Replaces the placeholder text straight away with the stored host setting.
        HostTextBox.Text = My.Settings.Host

        ' The column order matches the order of the subitems: the count as item text, the host
        ' from the button handler, then status and time from Ping.
        ListView1.View = View.Details
        ListView1.Columns.Add("Count", 40)
        ListView1.Columns.Add("Host", 200)
        ListView1.Columns.Add("Status", 180)
        ListView1.Columns.Add("Time", 100)

    End Sub

    ''' <summary>
    ''' Always returns 0, because the outcome is reported through the last list row and ErrorCode.
    ''' </summary>
    Private Function Ping(ByVal IP As String)
        Dim pingclass As New System.Net.NetworkInformation.Ping
        Try
            Dim pingreply As System.Net.NetworkInformation.PingReply

            pingreply = pingclass.Send(IP)
            ' Common statuses get short text, and any other status shows its enum name.
            If pingreply.Status = Net.NetworkInformation.IPStatus.Success Then
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("Reply")
            ElseIf pingreply.Status = Net.NetworkInformation.IPStatus.DestinationHostUnreachable Then
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("Destination Host Unreachable")
            ElseIf pingreply.Status = Net.NetworkInformation.IPStatus.TimedOut Then
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("Timeout")
            Else
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(pingreply.Status.ToString())
            End If

            ' Runs for every status: adds the round trip time in the Time column.
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(CStr(pingreply.RoundtripTime))

        Catch ex As Exception
            ' On an exception, no status or time is added to the row, and ErrorCode 1 stops the
            ' remaining attempts in the current loop.
            MsgBox(ex.Message)
            ErrorCode = 1
        End Try
        pingclass.Dispose()

        Return 0
    End Function

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub HostTextBox_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HostTextBox.MouseClick
        ' FirstClick is shared, so the box is cleared only once per run, even when it holds the
        ' loaded setting.
        If FirstClick = True Then
            HostTextBox.Text = ""
            FirstClick = False
        End If

        HostTextBox.ForeColor = Color.Black
    End Sub

    Private Sub PingButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PingButton.Click
        ListView1.Items.Clear()
        ListView1.Refresh()
        ListView1.View = View.Details

        ' CInt throws on non-numeric text, and 0 or less runs no attempts. For example, "3" gives
        ' rows 1, 2 and 3.
        For i As Integer = 1 To CInt(RetriesTextBox.Text) Step 1
            If (ErrorCode = 0) Then
                PingButton.Text = "Pinging " & i & " of " & RetriesTextBox.Text
                ' Refresh repaints now, because the loop and the blocking Send run on the UI
                ' thread.
                PingButton.Refresh()
                PingButton.Enabled = False
                ListView1.Items.Add(CStr(i))
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("Pinging " & HostTextBox.Text)
                Ping(HostTextBox.Text)
                ListView1.Refresh()
            End If
        Next
        ' Resets the flag so the next click starts with all attempts enabled.
        ErrorCode = 0

        PingButton.Text = "Start Ping"
        PingButton.Enabled = True

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.pingtools.example/downloads")
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub ABoutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABoutToolStripMenuItem.Click
        My.Forms.AboutBox1.Show()
    End Sub
End Class
