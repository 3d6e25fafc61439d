''' <summary>
''' Checks Form1's page flow. It opens on TabPage1, with the Programmname resource as both title and
''' caption and a folder ending in that name. Weiter and Zurück move one page forward and back, and
''' a tab chosen directly rather than by the buttons is switched back.
''' </summary>
Public Class NavigationTests
    <Fact>
    Public Sub StartShowsTheProgramNameAndItsFolder()
        WithForm(Sub(form)
                     Assert.Same(form.TabPage1, form.MetroTabControl1.SelectedTab)
                     Assert.Equal(Programmname, form.txt_title.Text)
                     Assert.Equal(Programmname, form.Text)
                     Assert.EndsWith("\" & Programmname, form.txt_s2_folder.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub WeiterShowsOptionenAndZurueckShowsWillkommen()
        WithForm(Sub(form)
                     form.cmd_s1_weiter.PerformClick()
                     Assert.Equal("Optionen", form.MetroTabControl1.SelectedTab.Text)
                     form.cmd_s2_zuruck.PerformClick()
                     Assert.Equal("Willkommen!", form.MetroTabControl1.SelectedTab.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub SelectingATabByHandLeavesThePage()
        WithForm(Sub(form)
                     form.MetroTabControl1.SelectedTab = form.TabPage4
                     Assert.Same(form.TabPage1, form.MetroTabControl1.SelectedTab)
                 End Sub)
    End Sub
End Class
