''' <summary>
''' Opens web searches in the default browser, built from the text in two text boxes, with two check
''' boxes choosing which sites are queried and which lines are used. Both check-box handlers relabel
''' the search button to describe the current combination. The search button reads the same
''' combination to pick which URLs to launch. A separate button minimizes the form.
''' </summary>
Public Class google_split_search1

    ''' <summary>
    ''' The branches are tested in order and only the first match runs. Each Process.Start passes a
    ''' URL to the shell, which opens it with the registered browser.
    ''' </summary>
    Private Sub Button2_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        If CheckBox1.Checked = True And CheckBox2.Checked = False Then
            ' With only CheckBox1 checked, just TextBox3 is searched on both sites.
            ' Uri.EscapeDataString keeps spaces and ampersands inside the query parameter, so
            ' "cats & dogs" is sent as "cats%20%26%20dogs".
            System.Diagnostics.Process.Start("http://www.google.co.uk/cse?cx=YOUR_SEARCH_ENGINE_ID&ie=ISO-8859-1&q=" & Uri.EscapeDataString(TextBox3.Text) & "&sa=Search&siteurl=www.searchsite.example/google.htm") ' Start a Google Search.
            System.Diagnostics.Process.Start("http://www.youtube.com/results?search_query=" & Uri.EscapeDataString(TextBox3.Text)) ' Start a YouTube Search.

        ElseIf CheckBox1.Checked = True And CheckBox2.Checked = False And TextBox3.Text = " " Then ' Google Search

            System.Diagnostics.Process.Start("http://www.google.com/search?q= " & TextBox3.Text)

            System.Diagnostics.Process.Start("http://www.youtube.com/results?search_query=" & TextBox3.Text)

        ElseIf CheckBox1.Checked = False And CheckBox2.Checked = False Then

            ' With neither box checked, both text boxes are joined with one space before escaping.
            ' So "cats" and "dogs" become the single query "cats%20dogs", sent to both sites.
            System.Diagnostics.Process.Start("http://www.google.co.uk/cse?cx=YOUR_SEARCH_ENGINE_ID&ie=ISO-8859-1&q=" & Uri.EscapeDataString(TextBox3.Text & " " & TextBox2.Text) & "&sa=Search&siteurl=www.searchsite.example/google.htm")
            System.Diagnostics.Process.Start("http://www.youtube.com/results?search_query=" & Uri.EscapeDataString(TextBox3.Text & " " & TextBox2.Text))

        ElseIf CheckBox1.Checked = True And CheckBox2.Checked = True Then

            ' With both boxes checked, only the custom Google search runs, using the combined
            ' text.
            System.Diagnostics.Process.Start("http://www.google.co.uk/cse?cx=YOUR_SEARCH_ENGINE_ID&ie=ISO-8859-1&q=" & Uri.EscapeDataString(TextBox3.Text & " " & TextBox2.Text) & "&sa=Search&siteurl=www.searchsite.example/google.htm")

        ElseIf CheckBox1.Checked = False And CheckBox2.Checked = True Then

            ' Start YouTube Search

            System.Diagnostics.Process.Start("http://www.youtube.com/results?search_query=" & Uri.EscapeDataString(TextBox3.Text & " " & TextBox2.Text))

        End If
    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        Try
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub


    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        Try
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Sub


    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Minimizing rather than closing keeps the form and its typed text available.
        Me.WindowState = FormWindowState.Minimized

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

        ' The labels follow the search button's branches. CheckBox1 alone searches the top line on
        ' both sites, neither box searches both lines on both sites, both boxes search Google
        ' only, and CheckBox2 alone searches YouTube only.
        If CheckBox1.Checked = True And CheckBox2.Checked = False Then

            Button2.Text = "GoogTube! Top Line"

        ElseIf CheckBox1.Checked = False And CheckBox2.Checked = False Then

            Button2.Text = "GoogTube! Both Lines"

        ElseIf CheckBox1.Checked = True And CheckBox2.Checked = True Then

            Button2.Text = "Google"

        Else
            CheckBox1.Checked = False And CheckBox2.Checked = False

            Button2.Text = "Youtube"

        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CheckBox2_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged

        ' This repeats the CheckBox1 mapping, so the button label stays correct whichever box the
        ' user toggles.
        If CheckBox1.Checked = True And CheckBox2.Checked = False Then

            Button2.Text = "GoogTube! Top Line"

        ElseIf CheckBox1.Checked = False And CheckBox2.Checked = False Then

            Button2.Text = "GoogTube! Both Lines"

        ElseIf CheckBox1.Checked = True And CheckBox2.Checked = True Then

            Button2.Text = "Google"

        Else
            CheckBox1.Checked = False And CheckBox2.Checked = False

            Button2.Text = "Youtube"

        End If
    End Sub

    Private Sub ToolTip1_Draw(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawToolTipEventArgs) Handles ToolTip1.Draw

    End Sub

    Private Sub ToolTip1_Popup(ByVal sender As Object, ByVal e As System.Windows.Forms.PopupEventArgs) Handles ToolTip1.Popup

    End Sub

    Private Sub google_split_search1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
End Class
