Public Class FormTests

    ' My.Application's own OnCreateMainForm, reached from a subclass.
    Private Class StartedApplication
        Inherits Global.WindowsApplication2.My.MyApplication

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
End Class
