Public Class CommandsTabTests
    Private Shared Function Choose(ByVal d As FormDriver, ByVal commandName As String) As ListViewItem
        d.Ctl(Of TabControl)("tabControl1").SelectedTab = d.Ctl(Of TabPage)("tabPage8")
        d.Raise("b_CommandsRefresh")
        ' Sub-item 2 is the name column: the columns run ID, state, name, Adobe name, as the row
        ' check below shows.
        Dim item = d.Ctl(Of ListView)("listView1").Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(2).Text = commandName)
        item.Selected = True
        Return item
    End Function

    <Fact>
    Sub RefreshListsTheViewersCommands()
        Using d As New FormDriver
            d.Ctl(Of TabControl)("tabControl1").SelectedTab = d.Ctl(Of TabPage)("tabPage8")
            d.Raise("tabPage8")
            Dim list = d.Ctl(Of ListView)("listView1")
            Assert.Equal("Commands: 5", d.Text("l_CommandsListC"))
            Assert.Equal({"3", "On", "CloseAll", "CloseAll"}, list.Items(2).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))
            Assert.False(d.Ctl(Of Button)("b_CommandExecute").Enabled)
            list.Items(2).Selected = True
            Assert.True(d.Ctl(Of Button)("b_CommandExecute").Enabled)
            Assert.True(d.Ctl(Of Button)("b_CommandTurnOnOff").Enabled)
        End Using
    End Sub

    <Fact>
    Sub ExecuteRunsTheSelectedCommand()
        Using d As New FormDriver
            d.Open(FormDriver.MakePdf("Command A", "Jo", 1))
            d.Open(FormDriver.MakePdf("Command B", "Kim", 1))
            ' Close shuts the active document, the last opened (B); the viewer then activates the
            ' last one left, A.
            Choose(d, "Close")
            d.Raise("b_CommandExecute")
            Assert.Equal("Total Opened: 1", d.Text("l_totalOpened"))
            Assert.Equal("Command A", d.Text("t_Title"))
        End Using
    End Sub

    <Fact>
    Sub TurnedOffCommandIsRefusedUntilTurnedOn()
        Using d As New FormDriver
            d.Open(FormDriver.MakePdf("Command C", "Lu", 1))
            Dim item = Choose(d, "CloseAll")
            d.Raise("b_CommandTurnOnOff")
            Assert.Equal("Off", item.SubItems(1).Text)
            ' The refusal reads "The command is turned off: CloseAll", and no document is closed.
            Assert.Contains("turned off: CloseAll", d.ClickForWindow("b_CommandExecute"))
            Assert.Equal("Total Opened: 1", d.Text("l_totalOpened"))
            Assert.Equal("Off", Choose(d, "CloseAll").SubItems(1).Text)

            d.Raise("b_CommandTurnOnOff")
            d.Raise("b_CommandExecute")
            Assert.Equal("Total Opened: 0", d.Text("l_totalOpened"))
        End Using
    End Sub
End Class
