''' <summary>
''' Each job of Form1, acted on as a user does, with the database imported first.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Key the tests write and read saved values under; value names run root, section and item
    ''' together, as in SpellsRangesBlast.
    ''' </summary>
    Private Const Save As String = "HKEY_CURRENT_USER\Software\RalriLia\Pop Game Vals\Save"
    Private ReadOnly Form As Form1

    Public Sub New()
        ' Written before Form1 is built, so the value is already in the registry when the form
        ' starts.
        Registry.SetValue(Save, "NoRegistery", "1")
        Form = New Form1()
        Form.Show()
        ' Pumps after Show so the form's startup work and the Lazy timer's tick have run before
        ' any test acts.
        Pump()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
        ' Lets messages queued by disposing be handled before the next test builds its own form.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs the message loop long enough for the Lazy timer to tick.
    ''' </summary>
    Private Shared Sub Pump()
        ' 400 ms of DoEvents with 10 ms sleeps gives about 40 rounds of the message loop.
        Dim until As Date = Now.AddMilliseconds(400)
        While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        ' Searches nested controls too; (0) throws when no control has the name, so a renamed
        ' control fails the test here.
        Return CType(Form.Controls.Find(name, True)(0), T)
    End Function

    Private Function Text(name As String) As String
        Return Find(Of Control)(name).Text
    End Function

    Private Sub ChooseSection(name As String)
        Dim tree As TreeView = Find(Of TreeView)("TreeView1")
        ' Nodes.Find matches a node's Name, not its text, so "Grow_Rates" is the key while Label1
        ' shows "Grow Rates".
        tree.SelectedNode = tree.Nodes.Find(name, True)(0)
        Pump()
    End Sub

    Private Sub ChooseItem(item As String)
        Find(Of ListBox)("ListBox1").SelectedItem = item
        Pump()
    End Sub

    <Fact>
    Public Sub ExpandThenCollapse()
        Dim button As Button = Find(Of Button)("Button1")
        Dim tree As TreeView = Find(Of TreeView)("TreeView1")
        button.PerformClick()
        Assert.Equal("Collapse", button.Text)
        ' Assert.All checks only the top-level nodes; their children are not looked at.
        Assert.All(tree.Nodes.Cast(Of TreeNode)(), Sub(node) Assert.True(node.IsExpanded))
        button.PerformClick()
        Assert.Equal("Expand", button.Text)
        Assert.All(tree.Nodes.Cast(Of TreeNode)(), Sub(node) Assert.False(node.IsExpanded))
    End Sub

    <Fact>
    Public Sub ChooseSectionListsItsItemsSortedAndClearsOnATopNode()
        ChooseSection("Ranges")
        Dim items As String() = Find(Of ListBox)("ListBox1").Items.Cast(Of String)().ToArray()
        Assert.Equal(19, items.Length)
        ' Compares the list to a culture-ordered copy of itself, so this passes only if the list
        ' is already sorted.
        Assert.Equal(items.OrderBy(Function(item) item, StringComparer.CurrentCulture), items)

        ChooseSection("Grow_Rates")
        Assert.Equal({"Tree 1", "Tree 2", "Tree 3", "Tree 4", "Tree 5", "Tree 6"}, Find(Of ListBox)("ListBox1").Items.Cast(Of String)())
        Assert.Equal("Root: Trees", Text("Label4"))
        Assert.Equal("Section: Grow Rates", Text("Label1"))
        Assert.True(Find(Of MaskedTextBox)("MaskedTextBox1").Enabled)

        ' An item is selected when the list is cleared for the top node.
        ChooseItem("Tree 1")
        ' Choosing the top node while an item is selected checks that the list, labels and box all
        ' reset anyway.
        ChooseSection("Node_Tree_Root")
        Assert.Empty(Find(Of ListBox)("ListBox1").Items)
        Assert.Equal("Root: Nothing Selected...", Text("Label4"))
        Assert.Equal("Section: Nothing Selected...", Text("Label1"))
        Assert.False(Find(Of MaskedTextBox)("MaskedTextBox1").Enabled)
    End Sub

    <Fact>
    Public Sub ChooseItemShowsItsDefaultAndLoadsItsSavedValue()
        ' Saved before the item is chosen, so the box shows 777 rather than the default 3072.
        Registry.SetValue(Save, "SpellsRangesBlast", "777")
        ChooseSection("Ranges")
        ChooseItem("Blast")
        Assert.Equal("Object: Blast", Text("Label2"))
        Assert.Equal("Default Value: 3072", Text("Label3"))
        Assert.Equal("777", Text("MaskedTextBox1"))
        Assert.NotNull(Find(Of PictureBox)("PictureBox1").Image)
    End Sub

    <Fact>
    Public Sub DefaultsFollowTheRootAndAnUnsavedItemStoresNothing()
        ' A saved value here makes the box's text change when the unsaved item below is chosen.
        Registry.SetValue(Save, "TreesWood_AmmountsTree 2", "5")
        ChooseSection("Wood_Ammounts")
        ChooseItem("Tree 2")
        Assert.Equal("Default Value: 400", Text("Label3"))

        ChooseSection("Max_Health")
        ' False makes DeleteValue not throw when the value is absent; it clears any value left by
        ' an earlier run so Spy starts unsaved.
        Registry.CurrentUser.OpenSubKey("Software\RalriLia\Pop Game Vals\Save", True).DeleteValue("UnitsMax HealthSpy", False)
        ChooseItem("Spy")
        Assert.Equal("Default Value: No Val", Text("Label3"))
        Assert.Equal("Nothing", Text("MaskedTextBox1"))
        ' Showing "Nothing" in the box for an unsaved item must not write that text back as a
        ' value.
        Assert.Null(Registry.GetValue(Save, "UnitsMax HealthSpy", Nothing))
    End Sub

    <Fact>
    Public Sub EditedValueIsSavedAndShownAgain()
        ChooseSection("Charge_time")
        ChooseItem("Swarm")
        Find(Of MaskedTextBox)("MaskedTextBox1").Text = "1234"
        ' The value is saved as soon as the text changes, without leaving the item first.
        Assert.Equal("1234", Registry.GetValue(Save, "SpellsCharge TimeSwarm", Nothing))
        ChooseItem("Blast")
        ChooseItem("Swarm")
        Assert.Equal("1234", Text("MaskedTextBox1"))

        ' Another section lists Swarm too, but no item of it is chosen yet: typing saves nothing.
        Registry.SetValue(Save, "SpellsRangesSwarm", "9")
        ChooseSection("Ranges")
        ' Right after a section is chosen no item is selected, so this edit saves nothing and the
        ' stored 9 stays.
        Find(Of MaskedTextBox)("MaskedTextBox1").Text = "55"
        Assert.Equal("9", Registry.GetValue(Save, "SpellsRangesSwarm", Nothing))
    End Sub

    <Fact>
    Public Sub DefaultPutsTheItemsDefaultInTheBoxAndSavesIt()
        ChooseSection("Grow_Rates")
        ChooseItem("Tree 3")
        Find(Of Button)("Button2").PerformClick()
        Assert.Equal("2", Text("MaskedTextBox1"))
        ' The Default button both fills the box and stores that default under the item's value
        ' name.
        Assert.Equal("2", Registry.GetValue(Save, "TreesGrow_RatesTree 3", Nothing))
    End Sub
End Class
