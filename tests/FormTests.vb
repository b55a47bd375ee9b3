''' <summary>
''' Tests the google_split_search1 window with xUnit: how it starts from the application, how the
''' Button2 caption follows the two check boxes, minimising, and which search addresses Button2
''' opens. The search theory links a browser script at each expected address inside a temporary
''' folder, makes that folder the current directory, and clicks search. It then compares the
''' script's log with the expected addresses. The current directory belongs to the whole process, so
''' it is restored in Finally.
''' </summary>
Public Class FormTests

    ' My.Application's own OnCreateMainForm, reached from a subclass.
    Private Class StartedApplication
        Inherits Global.WindowsApplication2.My.MyApplication

        ''' <summary>
        ''' OnCreateMainForm assigns MainForm, so this returns the same form the application would
        ''' start with.
        ''' </summary>
        Function CreateMainForm() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    <Fact>
    Sub StartOpensTheSearchWindow()
        Using form = New StartedApplication().CreateMainForm()
            form.Show()
            Dim search = DirectCast(form, google_split_search1)
            Assert.Equal("GoogTube! Search", search.Text)
            Assert.Equal("GoogTube! Both Lines", search.Button2.Text)
        End Using
    End Sub

    <Fact>
    Sub CaptionFollowsTheTicks()
        ' Each step flips one box, visiting top only, both, bottom only and then none, so every
        ' caption is checked once.
        Using form As New google_split_search1()
            form.CheckBox1.Checked = True
            Assert.Equal("GoogTube! Top Line", form.Button2.Text)
            form.CheckBox2.Checked = True
            Assert.Equal("Google", form.Button2.Text)
            form.CheckBox1.Checked = False
            Assert.Equal("Youtube", form.Button2.Text)
            form.CheckBox2.Checked = False
            Assert.Equal("GoogTube! Both Lines", form.Button2.Text)
        End Using
    End Sub

    <Fact>
    Sub SmallButtonMinimises()
        Using form As New google_split_search1()
            form.Show()
            form.Button1.PerformClick()
            Assert.Equal(FormWindowState.Minimized, form.WindowState)
        End Using
    End Sub

    Private Const Google = "http://www.google.co.uk/cse?cx=YOUR_SEARCH_ENGINE_ID&ie=ISO-8859-1&q={0}&sa=Search&siteurl=www.searchsite.example/google.htm"
    Private Const YouTube = "http://www.youtube.com/results?search_query={0}"

    ''' <summary>
    ''' Nothing means that site must not open; for example, top alone sends only TextBox3's "cats"
    ''' to both sites, while both ticks send the joined "cats%20funny" only to Google.
    ''' </summary>
    <Theory>
    <InlineData(False, False, "cats%20funny", "cats%20funny")>
    <InlineData(True, False, "cats", "cats")>
    <InlineData(True, True, "cats%20funny", Nothing)>
    <InlineData(False, True, Nothing, "cats%20funny")>
    Sub SearchOpensTheAddressesOfTheTicks(top As Boolean, bottom As Boolean, googleQuery As String, youTubeQuery As String)
        Dim expected As New List(Of String)
        If googleQuery IsNot Nothing Then expected.Add(String.Format(Google, googleQuery))
        If youTubeQuery IsNot Nothing Then expected.Add(String.Format(YouTube, youTubeQuery))

        ' The browser's stand-in is placed at each address that Mono's Process.Start runs as a file.
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        ' The script is found four folders above the test build output.
        Dim stub = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/browser"))
        For Each address In expected
            ' The slashes in each address become nested folders below the temporary folder, so the
            ' parent folder is created before the link.
            Dim place = Path.Combine(folder, address)
            Directory.CreateDirectory(Path.GetDirectoryName(place))
            ' WaitForExit makes sure every link exists before the search is clicked.
            Process.Start(New ProcessStartInfo("ln", "-s """ & stub & """ """ & place & """") With {.UseShellExecute = False}).WaitForExit()
        Next

        Dim before = Environment.CurrentDirectory
        Environment.CurrentDirectory = folder
        Try
            Using form As New google_split_search1()
                form.Show()
                form.TextBox3.Text = "cats"
                form.TextBox2.Text = "funny"
                form.CheckBox1.Checked = top
                form.CheckBox2.Checked = bottom
                form.Button2.PerformClick()
            End Using
            Dim log = Path.Combine(folder, "browser.log")
            ' This checks every 100 ms, for up to 10 seconds, until the log has one line for each
            ' expected address.
            Dim deadline = DateTime.Now.AddSeconds(10)
            Do
                Threading.Thread.Sleep(100)
            Loop Until (File.Exists(log) AndAlso File.ReadAllLines(log).Length >= expected.Count) OrElse DateTime.Now > deadline
            ' The extra pause lets any further opens reach the log, so they show up as a mismatch.
            Threading.Thread.Sleep(200)
            Dim opened = File.ReadAllLines(log).ToList()
            ' Both lists are sorted because the order the addresses open in is not tested.
            opened.Sort()
            expected.Sort()
            Assert.Equal(expected, opened)
        Finally
            Environment.CurrentDirectory = before
            Directory.Delete(folder, True)
        End Try
    End Sub
End Class
