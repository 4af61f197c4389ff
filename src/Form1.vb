''' <summary>
''' Tree of sections on the left, items in the middle, details and the value box on the right. root
''' and section carry the current selection between the handlers.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Declared with no type, so it holds an Object, and it is compared with strings by late
    ''' binding. It stays Nothing until a section node fills the list. It is then one of the section
    ''' strings set in TreeView1_AfterSelect, or "Nothing Selected..." once Lazy_Tick has run with
    ''' no selection. Because it is also part of every registry value name, changing any of these
    ''' strings changes where values are read and written.
    ''' </summary>
    Dim section = Nothing
    ''' <summary>
    ''' Follows the same rules as section; the two are always set and cleared together.
    ''' </summary>
    Dim root = Nothing
    ''' <summary>
    ''' Fills the item list for the chosen section and records root and section for the other handlers.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TreeView1.AfterSelect
        '=========================================================
        '            Let's Update The info
        '=========================================================
        Dim nodeName As String = TreeView1.SelectedNode.Name.ToLower
        ' The picture is reset before the branches run. A node that matches no branch shows the
        ' default image, and every matching branch then replaces it. Items are chosen in
        ' ListBox1_SelectedIndexChanged, and that handler resets the picture again the same way.
        PictureBox1.Image = My.Resources.unknow 'set default pic was the root of the pic box
        '=========================================================
        '            Let's SHOW DaDa Things
        '=========================================================
        'Grow rates
        ListBox1.Items.Clear()
        ' Designer node names mix case ("Charge_time", "available_slots", "Node_mana_root") and
        ' nodeName is lowercased, so every name tested here must be all lower case.
        If nodeName = "grow_rates" Then
            ' section and root are matched as exact strings in ListBox1_SelectedIndexChanged and
            ' joined into registry value names, so spell them exactly as they are there,
            ' underscores included. section does not always follow the node name: "mana_requirements"
            ' sets "Mana Requirments".
            section = "Grow_Rates"
            ' Only "Trees" and "Spells" have default values in ListBox1_SelectedIndexChanged. Any
            ' other root falls to its Else and shows "Default Value: No Val".
            root = "Trees"
            PictureBox1.Image = My.Resources.wood 'Change the Pic
            ' The items are matched later by lowercased text. Each "Tree n" passes the
            ' Contains("tree") tests, so all six share one picture and one default per section. In
            ' Grow_Rates the default is 2; in Wood_Ammounts it is 400.
            ListBox1.Items.Add("Tree 1") : ListBox1.Items.Add("Tree 2") : ListBox1.Items.Add("Tree 3") : ListBox1.Items.Add("Tree 4") : ListBox1.Items.Add("Tree 5") : ListBox1.Items.Add("Tree 6")

            'Wood Ammounts
        ElseIf nodeName = "wood_ammounts" Then
            section = "Wood_Ammounts"
            root = "Trees"
            PictureBox1.Image = My.Resources.wood 'Change the Pic
            ' Both tree sections add the same six names. A value is kept apart only by the section
            ' in its name, so "TreesWood_AmmountsTree 1" and "TreesGrow_RatesTree 1" are different
            ' entries.
            ListBox1.Items.Add("Tree 1") : ListBox1.Items.Add("Tree 2") : ListBox1.Items.Add("Tree 3") : ListBox1.Items.Add("Tree 4") : ListBox1.Items.Add("Tree 5") : ListBox1.Items.Add("Tree 6")

            'Ranges
        ElseIf nodeName = "ranges" Then
            section = "Ranges"
            root = "Spells"
            PictureBox1.Image = My.Resources.spells 'Change the Pic
            ' ListBox1_SelectedIndexChanged compares these names in lower case, so "Angle Of
            ' Death" must match "angle of death" there. Renaming an item here without changing
            ' that handler drops its picture and default. It also moves its saved value to a new
            ' registry name.
            ListBox1.Items.Add("Blast") : ListBox1.Items.Add("Lightning") : ListBox1.Items.Add("Tornado") : ListBox1.Items.Add("Swarm") : ListBox1.Items.Add("Invisibillity") : ListBox1.Items.Add("Firestorm") : ListBox1.Items.Add("Hypnosis") : ListBox1.Items.Add("Ghost Army") : ListBox1.Items.Add("Erosion") : ListBox1.Items.Add("Swamp") : ListBox1.Items.Add("Landbridge") : ListBox1.Items.Add("Angle Of Death") : ListBox1.Items.Add("Earthquake") : ListBox1.Items.Add("Flatten") : ListBox1.Items.Add("Volcano") : ListBox1.Items.Add("Convert") : ListBox1.Items.Add("Magic Sheild") : ListBox1.Items.Add("Teleport") : ListBox1.Items.Add("Bloodlust")

            'Mana Requirments
        ElseIf nodeName = "mana_requirements" Then
            section = "Mana Requirments"
            root = "Spells"
            PictureBox1.Image = My.Resources.spells 'Change the Pic
            ' This list has 17 entries. Items from the other spell lists that are left out here
            ' simply cannot be chosen in this section.
            ListBox1.Items.Add("Blast") : ListBox1.Items.Add("Lightning") : ListBox1.Items.Add("Tornado") : ListBox1.Items.Add("Swarm") : ListBox1.Items.Add("Invisibillity") : ListBox1.Items.Add("Firestorm") : ListBox1.Items.Add("Hypnosis") : ListBox1.Items.Add("Ghost Army") : ListBox1.Items.Add("Erosion") : ListBox1.Items.Add("Swamp") : ListBox1.Items.Add("Landbridge") : ListBox1.Items.Add("Angle Of Death") : ListBox1.Items.Add("Earthquake") : ListBox1.Items.Add("Flatten") : ListBox1.Items.Add("Volcano") : ListBox1.Items.Add("Convert") : ListBox1.Items.Add("Magic Sheild")

            'Charge Time
        ElseIf nodeName = "charge_time" Then
            section = "Charge Time"
            root = "Spells"
            PictureBox1.Image = My.Resources.spells 'Change the Pic
            ' Names are read back from the list text, not from an index. Because the list is
            ' sorted afterwards, the display order does not affect which value is loaded or saved.
            ListBox1.Items.Add("Blast") : ListBox1.Items.Add("Lightning") : ListBox1.Items.Add("Tornado") : ListBox1.Items.Add("Swarm") : ListBox1.Items.Add("Invisibillity") : ListBox1.Items.Add("Firestorm") : ListBox1.Items.Add("Hypnosis") : ListBox1.Items.Add("Ghost Army") : ListBox1.Items.Add("Erosion") : ListBox1.Items.Add("Swamp") : ListBox1.Items.Add("Landbridge") : ListBox1.Items.Add("Angle Of Death") : ListBox1.Items.Add("Earthquake") : ListBox1.Items.Add("Flatten") : ListBox1.Items.Add("Volcano") : ListBox1.Items.Add("Convert") : ListBox1.Items.Add("Magic Sheild") : ListBox1.Items.Add("Teleport") : ListBox1.Items.Add("Armageddon")

            'Available Slots
        ElseIf nodeName = "available_slots" Then
            section = "Available Slots"
            root = "Spells"
            PictureBox1.Image = My.Resources.spells 'Change the Pic
            ListBox1.Items.Add("Blast") : ListBox1.Items.Add("Lightning") : ListBox1.Items.Add("Tornado") : ListBox1.Items.Add("Swarm") : ListBox1.Items.Add("Invisibillity") : ListBox1.Items.Add("Firestorm") : ListBox1.Items.Add("Hypnosis") : ListBox1.Items.Add("Ghost Army") : ListBox1.Items.Add("Erosion") : ListBox1.Items.Add("Swamp") : ListBox1.Items.Add("Landbridge") : ListBox1.Items.Add("Angle Of Death") : ListBox1.Items.Add("Earthquake") : ListBox1.Items.Add("Flatten") : ListBox1.Items.Add("Volcano") : ListBox1.Items.Add("Convert") : ListBox1.Items.Add("Magic Sheild") : ListBox1.Items.Add("Teleport") : ListBox1.Items.Add("Armageddon")

            'Walking Speeds
        ElseIf nodeName = "walking_speeds" Then
            section = "Walking Speeds"
            root = "Units"
            PictureBox1.Image = My.Resources.WildEat 'Change the Pic
            ' These six unit names are shared by all five "Units" sections. Under root "Units" no
            ' default is set, so choosing "Brave" shows "Default Value: No Val" and its picture.
            ListBox1.Items.Add("Brave") : ListBox1.Items.Add("Warrior") : ListBox1.Items.Add("Preist") : ListBox1.Items.Add("Spy") : ListBox1.Items.Add("FireWarrior") : ListBox1.Items.Add("Shaman")

            'Max Health
        ElseIf nodeName = "max_health" Then
            section = "Max Health"
            root = "Units"
            PictureBox1.Image = My.Resources.WildEat 'Change the Pic
            ListBox1.Items.Add("Brave") : ListBox1.Items.Add("Warrior") : ListBox1.Items.Add("Preist") : ListBox1.Items.Add("Spy") : ListBox1.Items.Add("FireWarrior") : ListBox1.Items.Add("Shaman")

            'Tower Ranges
        ElseIf nodeName = "tower_ranges" Then
            section = "Tower Ranges"
            root = "Units"
            PictureBox1.Image = My.Resources.WildEat 'Change the Pic
            ListBox1.Items.Add("Brave") : ListBox1.Items.Add("Warrior") : ListBox1.Items.Add("Preist") : ListBox1.Items.Add("Spy") : ListBox1.Items.Add("FireWarrior") : ListBox1.Items.Add("Shaman")

            'Mana Value 
        ElseIf nodeName = "mana_value" Then
            section = "Mana Value"
            root = "Units"
            PictureBox1.Image = My.Resources.WildEat 'Change the Pic
            ListBox1.Items.Add("Brave") : ListBox1.Items.Add("Warrior") : ListBox1.Items.Add("Preist") : ListBox1.Items.Add("Spy") : ListBox1.Items.Add("FireWarrior") : ListBox1.Items.Add("Shaman")

            'Attack Power
        ElseIf nodeName = "attack_power" Then
            section = "Attack Power"
            root = "Units"
            PictureBox1.Image = My.Resources.WildEat 'Change the Pic
            ListBox1.Items.Add("Brave") : ListBox1.Items.Add("Warrior") : ListBox1.Items.Add("Preist") : ListBox1.Items.Add("Spy") : ListBox1.Items.Add("FireWarrior") : ListBox1.Items.Add("Shaman")

            'Wood Requirments
        ElseIf nodeName = "wood_requirment" Then
            ' The node name "wood_requirment" and the section "Wood Requirment" must both keep
            ' this exact form. The first must match the designer node after lowercasing, and the
            ' second becomes part of each saved name, such as "BuildingsWood RequirmentTower".
            section = "Wood Requirment"
            root = "Buildings"
            PictureBox1.Image = My.Resources.hutdefault 'Change the Pic
            ' "??" is a plain item like the rest. It gets no picture branch, so it shows the
            ' default image. Its saved name is "BuildingsWood Requirment??".
            ListBox1.Items.Add("Hut 1") : ListBox1.Items.Add("Hut 2") : ListBox1.Items.Add("Hut 3") : ListBox1.Items.Add("Spy Training") : ListBox1.Items.Add("Warrior Training") : ListBox1.Items.Add("Firewarrior Training") : ListBox1.Items.Add("??") : ListBox1.Items.Add("Tower") : ListBox1.Items.Add("Preacher Training") : ListBox1.Items.Add("Boat Hut") : ListBox1.Items.Add("Balloon Hut")

            'Training Mana Cost
        ElseIf nodeName = "training_mana_cost" Then
            section = "Training Mana Cost"
            root = "Buildings"
            PictureBox1.Image = My.Resources.hutdefault 'Change the Pic
            ListBox1.Items.Add("Warrior Training") : ListBox1.Items.Add("Spy Training") : ListBox1.Items.Add("Preacher Training") : ListBox1.Items.Add("FireWarrior Training")

            'Wood Required
        ElseIf nodeName = "wood_required" Then
            section = "Wood Required"
            ' "Transpotation" is joined into value names as written, giving for example
            ' "TranspotationWood RequiredBoat". Changing it to any other text makes existing saved
            ' values unreachable.
            root = "Transpotation"
            PictureBox1.Image = My.Resources.wood 'Change the Pic
            ListBox1.Items.Add("Boat") : ListBox1.Items.Add("Balloon")

            'Life Time
        ElseIf nodeName = "life_time" Then
            section = "Life Time"
            root = "Transpotation"
            PictureBox1.Image = My.Resources.red_cross_icon 'Change the Pic
            ListBox1.Items.Add("Boat") : ListBox1.Items.Add("Balloon")

            'Spell unit effect
        ElseIf nodeName = "spell_unit_effect" Then
            section = "Spell Unit Effect"
            root = "Durations"
            PictureBox1.Image = My.Resources.spells 'Change the Pic
            ' "Invisibilliy Units Effected" is compared in ListBox1_SelectedIndexChanged as
            ' "invisibilliy units effected". The two must stay letter-for-letter equal or the
            ' invisible picture is lost.
            ListBox1.Items.Add("Spy Disguise Delay") : ListBox1.Items.Add("Invisibilliy Units Effected") : ListBox1.Items.Add("Hypnosis Units Effected") : ListBox1.Items.Add("Lightning Units Effected") : ListBox1.Items.Add("Magic Sheild Units Effected")

            'Aod lifetime
        ElseIf nodeName = "aod_lifetime" Then
            section = "AoD Lifetime"
            root = "Durations"
            PictureBox1.Image = My.Resources.spells 'Change the Pic
            ' Single-item sections still need the list filled. A non-empty list is what keeps root
            ' and section set after the check at the end of this handler.
            ListBox1.Items.Add("AoD Duration")

            'Firestorm duration
        ElseIf nodeName = "firestorm_duration" Then
            section = "Firestorm Duration"
            root = "Durations"
            PictureBox1.Image = My.Resources.spells 'Change the Pic
            ListBox1.Items.Add("Firestorm Duration")

            'General Mana
        ElseIf nodeName = "general" Then
            section = "General"
            root = "Mana"
            PictureBox1.Image = My.Resources.spells 'Change the Pic
            ' "Starting Mana" and "Max Mana" share the spells picture. Under root "Mana" they get
            ' the "No Val" default text.
            ListBox1.Items.Add("Starting Mana") : ListBox1.Items.Add("Max Mana")

            'Huts
        ElseIf nodeName = "huts" Then
            section = "Huts"
            root = "Mana"
            PictureBox1.Image = My.Resources.hutdefault 'Change the Pic
            ListBox1.Items.Add("Small Hut") : ListBox1.Items.Add("Medium Hut") : ListBox1.Items.Add("Large Hut")

            'Define roots
        ElseIf nodeName.Contains("node_tree") Then
            ' The root-node branches only change the picture and add no items. The empty-list
            ' check below then clears root and section, which disables the value box on the next
            ' tick.
            PictureBox1.Image = My.Resources.wood
        ElseIf nodeName.Contains("node_spells") Then
            PictureBox1.Image = My.Resources.spells
        ElseIf nodeName.Contains("node_units") Then
            PictureBox1.Image = My.Resources.WildEat
        ElseIf nodeName.Contains("node_buildings") Then
            PictureBox1.Image = My.Resources.hutdefault
        ElseIf nodeName.Contains("node_mana") Then
            ' Contains is used rather than equality, so a node named "node_mana_root" reaches this
            ' branch. The exact section names are tested first, so a section node whose lowercased
            ' name is, say, "general" never reaches these tests.
            PictureBox1.Image = My.Resources.spells
        ElseIf nodeName.Contains("node_durations") Then
            PictureBox1.Image = My.Resources.Clock_icon
        ElseIf nodeName.Contains("node_transportation") Then
            PictureBox1.Image = My.Resources.ballon_icon

        Else
            'Nada Baby!
        End If

        '=========================================================
        '            Yeh The ListBox Fix
        '=========================================================
        If ListBox1.Items.Count = 0 Then
            ' An empty list means no section was chosen: a root node, or a node matching no
            ' branch. Clearing both fields here lets Lazy_Tick switch the labels to "Nothing
            ' Selected..." and disable MaskedTextBox1.
            section = Nothing
            root = Nothing
        End If
        '=========================================================
        '            We Need The List To Be Nice
        '=========================================================
        ListBox1.Sorted = True 'Sort the darn list it looks nice!

    End Sub

    ''' <summary>
    ''' One button toggles the whole tree. Its own caption is the only state, and that caption
    ''' decides the next action.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The caption is lowercased first, so "Expand" and "EXPAND" both expand. Any other
        ' caption, including the designer's starting text if it differs, leads to collapse.
        If Button1.Text.ToLower = "expand" Then
            Button1.Text = "Collapse"
            TreeView1.ExpandAll()
        Else
            Button1.Text = "Expand"
            TreeView1.CollapseAll()
        End If
    End Sub

    ''' <summary>
    ''' Lazy is enabled in the designer with no Interval set, so it ticks at the Timer default of
    ''' 100 ms. Each tick brings the labels and the value box's enabled state in line with root and
    ''' section.
    ''' </summary>
    Private Sub Lazy_Tick(sender As Object, e As EventArgs) Handles Lazy.Tick
        '=========================================================
        '            Changing The Focus
        '=========================================================
        If root = Nothing Then
            ' The placeholder is stored in root and section, not just shown. Later ticks therefore
            ' skip this branch until TreeView1_AfterSelect clears them again. Label2 is reset only
            ' on the tick where root is first found to be Nothing.
            root = "Nothing Selected..." : section = "Nothing Selected..." : Label2.Text = "Object: Nothing Selected..."
        Else

        End If
        '=========================================================
        '            Updating The Labels
        '=========================================================
        Label4.Text = "Root: " & root
        ' section.ToString needs section to be set here. The check above covers this only because root
        ' and section are always set or cleared together, so keep them paired. The underscore swap is
        ' for display only; the registry name keeps "Grow_Rates".
        Label1.Text = "Section: " & section.ToString.Replace("_", " ")
        ' The box is enabled as soon as a section is set, even before an item is picked.
        ' MaskedTextBox1_TextChanged guards that gap by refusing to save while no item is
        ' selected.
        If section = "Nothing Selected..." Then
            MaskedTextBox1.Enabled = False
        Else
            MaskedTextBox1.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' The handler updates three things in order for the chosen item: picture, default-value label,
    ''' and the stored value in the box. The registry name and the saved value depend on root and
    ''' section from TreeView1_AfterSelect.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        '=========================================================
        '            Pick Either Treath Has Any WaterLily
        '=========================================================
        PictureBox1.Image = My.Resources.unknow
        ' With no selected item, nothing below runs. The labels and the box keep what the previous
        ' item left, apart from the picture, which was just reset.
        If ListBox1.SelectedItem Is Nothing Then Exit Sub
        ' Lowercasing here is why every comparison below is written in lower case.
        Dim itemName As String = ListBox1.SelectedItem.ToString.ToLower


        'presets
        If itemName = "blast" Then PictureBox1.Image = My.Resources.blast
        ' Each picture test is a separate If, not an ElseIf, so all of them run. When more than
        ' one matches, the last one wins.
        If itemName = "angle of death" Then PictureBox1.Image = My.Resources.aod
        If itemName = "volcano" Then PictureBox1.Image = My.Resources.volcano
        If itemName = "convert" Then PictureBox1.Image = My.Resources.convert
        If itemName = "hypnosis" Then PictureBox1.Image = My.Resources.hypnosis
        If itemName = "erosion" Then PictureBox1.Image = My.Resources.sink
        If itemName = "earthquake" Then PictureBox1.Image = My.Resources.earthquake
        If itemName = "flatten" Then PictureBox1.Image = My.Resources.flatten
        If itemName = "lightning" Then PictureBox1.Image = My.Resources.lightning
        If itemName = "tornado" Then PictureBox1.Image = My.Resources.tornado
        If itemName = "firestorm" Then PictureBox1.Image = My.Resources.firestorm
        If itemName = "swamp" Then PictureBox1.Image = My.Resources.swamp
        If itemName = "landbridge" Then PictureBox1.Image = My.Resources.landbridge
        If itemName = "swarm" Then PictureBox1.Image = My.Resources.swarm
        If itemName = "invisibillity" Then PictureBox1.Image = My.Resources.invisible
        If itemName = "magic sheild" Then PictureBox1.Image = My.Resources.magic_sheild
        If itemName = "bloodlust" Then PictureBox1.Image = My.Resources.unknow
        If itemName = "teleport" Then PictureBox1.Image = My.Resources.unknow
        If itemName = "ghost army" Then PictureBox1.Image = My.Resources.unknow
        If itemName = "armageddon" Then PictureBox1.Image = My.Resources.unknow

        ' This Contains test catches all six "Tree n" items at once.
        If itemName.Contains("tree") Then PictureBox1.Image = My.Resources.wood

        If itemName = "brave" Then PictureBox1.Image = My.Resources.BluePickBum
        If itemName = "warrior" Then PictureBox1.Image = My.Resources.BlueWarriorPunch
        If itemName = "spy" Then PictureBox1.Image = My.Resources.SpyFlinch1
        If itemName = "preist" Then PictureBox1.Image = My.Resources.BlueArmUp
        If itemName = "firewarrior" Then PictureBox1.Image = My.Resources.BlueFireJumpingFront
        If itemName = "shaman" Then PictureBox1.Image = My.Resources.BlueShaStand

        ' Several list entries use the same hut picture. Only the text decides the image; the
        ' section makes no difference.
        If itemName = "hut 1" Then PictureBox1.Image = My.Resources.Hut
        If itemName = "hut 2" Then PictureBox1.Image = My.Resources.Hut
        If itemName = "small hut" Then PictureBox1.Image = My.Resources.Hut
        If itemName = "medium hut" Then PictureBox1.Image = My.Resources.Hut
        If itemName = "large hut" Then PictureBox1.Image = My.Resources.Hut
        If itemName = "hut 3" Then PictureBox1.Image = My.Resources.Hut
        If itemName = "tower" Then PictureBox1.Image = My.Resources.tower
        If itemName = "warrior training" Then PictureBox1.Image = My.Resources.WarirorHut
        If itemName = "spy training" Then PictureBox1.Image = My.Resources.spy
        If itemName = "boat hut" Then PictureBox1.Image = My.Resources.Boat
        If itemName = "balloon hut" Then PictureBox1.Image = My.Resources.Balloon
        If itemName = "firewarrior training" Then PictureBox1.Image = My.Resources.FW
        If itemName = "preacher training" Then PictureBox1.Image = My.Resources.preacher

        If itemName = "starting mana" Then PictureBox1.Image = My.Resources.spells
        If itemName = "max mana" Then PictureBox1.Image = My.Resources.spells
        If itemName = "aod duration" Then PictureBox1.Image = My.Resources.aod
        If itemName = "firestorm duration" Then PictureBox1.Image = My.Resources.firestorm
        If itemName = "spy disguise delay" Then PictureBox1.Image = My.Resources.SpyFlinch1
        If itemName = "invisibilliy units effected" Then PictureBox1.Image = My.Resources.invisible
        If itemName = "hypnosis units effected" Then PictureBox1.Image = My.Resources.hypnosis
        If itemName = "lightning units effected" Then PictureBox1.Image = My.Resources.lightning
        If itemName = "magic sheild units effected" Then PictureBox1.Image = My.Resources.magic_sheild

        '=========================================================
        '            Let's Check Out The Day
        '=========================================================
        If root = "Trees" Then
            ' The section text here must match TreeView1_AfterSelect exactly, underscore included.
            ' "Grow Rates" with a space would match nothing and leave Label3 unchanged.
            If section = "Grow_Rates" Then
                If itemName.Contains("tree") Then
                    Label3.Text = "Default Value: 2"
                End If
            End If
            If section = "Wood_Ammounts" Then
                If itemName.Contains("tree") Then
                    Label3.Text = "Default Value: 400"
                End If
            End If
        ElseIf root = "Spells" Then
            ' Under "Spells", Label3 is written only when both the section and the item match a
            ' branch. An item with no branch keeps whatever Label3 already showed.
            If section = "Ranges" Then
                '=====================================================================================
                '                   Ranges
                '=====================================================================================
                If itemName = "blast" Then
                    Label3.Text = "Default Value: 3072"
                ElseIf itemName = "angle of death" Then
                    Label3.Text = "Default Value: 3072"
                ElseIf itemName = "volcano" Then
                    Label3.Text = "Default Value: 3072"
                ElseIf itemName = "convert" Then
                    Label3.Text = "Default Value: 8192"
                ElseIf itemName = "hypnosis" Then
                    Label3.Text = "Default Value: 4096"
                ElseIf itemName = "erosion" Then
                    Label3.Text = "Default Value: 4036"
                ElseIf itemName = "earthquake" Then
                    Label3.Text = "Default Value: 4036"
                ElseIf itemName = "flatten" Then
                    Label3.Text = "Default Value: 4036"
                ElseIf itemName = "lightning" Then
                    Label3.Text = "Default Value: 6144"
                ElseIf itemName = "tornado" Then
                    Label3.Text = "Default Value: 4096"
                ElseIf itemName = "firestorm" Then
                    Label3.Text = "Default Value: 4096"
                ElseIf itemName = "swamp" Then
                    Label3.Text = "Default Value: 6144"
                ElseIf itemName = "landbridge" Then
                    Label3.Text = "Default Value: 5120"
                ElseIf itemName = "swarm" Then
                    Label3.Text = "Default Value: 6144"
                ElseIf itemName = "invisibillity" Then
                    Label3.Text = "Default Value: 4096"
                ElseIf itemName = "magic sheild" Then
                    Label3.Text = "Default Value: 4096"
                ElseIf itemName = "bloodlust" Then
                    Label3.Text = "Default Value: 4096"
                ElseIf itemName = "teleport" Then
                    Label3.Text = "Default Value: 65536"
                ElseIf itemName = "ghost army" Then
                    Label3.Text = "Default Value: 4096"
                End If
            End If

            ' This test uses the section text "Mana Requirments" exactly as TreeView1_AfterSelect
            ' stores it. The node name there is "mana_requirements", which is a different string.
            If section = "Mana Requirments" Then
                '=====================================================================================
                '                   Mana Requirments
                '=====================================================================================
                If itemName = "blast" Then
                    Label3.Text = "Default Value: 10000"
                ElseIf itemName = "angle of death" Then
                    Label3.Text = "Default Value: 510000"
                ElseIf itemName = "volcano" Then
                    Label3.Text = "Default Value: 800000"
                ElseIf itemName = "convert" Then
                    Label3.Text = "Default Value: 10000"
                ElseIf itemName = "hypnosis" Then
                    Label3.Text = "Default Value: 85000"
                ElseIf itemName = "erosion" Then
                    Label3.Text = "Default Value: 210000"
                ElseIf itemName = "earthquake" Then
                    Label3.Text = "Default Value: 175000"
                ElseIf itemName = "flatten" Then
                    Label3.Text = "Default Value: 125000"
                ElseIf itemName = "lightning" Then
                    Label3.Text = "Default Value: 80000"
                ElseIf itemName = "tornado" Then
                    Label3.Text = "Default Value: 90000"
                ElseIf itemName = "firestorm" Then
                    Label3.Text = "Default Value: 400000"
                ElseIf itemName = "swamp" Then
                    Label3.Text = "Default Value: 100000"
                ElseIf itemName = "landbridge" Then
                    Label3.Text = "Default Value: 70000"
                ElseIf itemName = "swarm" Then
                    Label3.Text = "Default Value: 40000"
                ElseIf itemName = "invisibillity" Then
                    Label3.Text = "Default Value: 50000"
                ElseIf itemName = "magic sheild" Then
                    Label3.Text = "Default Value: 60000"
                ElseIf itemName = "teleport" Then
                    Label3.Text = "Default Value: 65536"
                ElseIf itemName = "ghost army" Then
                    Label3.Text = "Default Value: 18000"
                End If
            End If

            ' The same item name gets a separate default in each spell section. For example, Blast
            ' shows 3072 under Ranges, 10000 under Mana Requirments, 30 under Charge Time and 4
            ' under Available Slots.
            If section = "Charge Time" Then

                '=====================================================================================
                '                   Charge Time
                '=====================================================================================
                If itemName = "blast" Then
                    Label3.Text = "Default Value: 30"
                ElseIf itemName = "angle of death" Then
                    Label3.Text = "Default Value: 300"
                ElseIf itemName = "volcano" Then
                    Label3.Text = "Default Value: 300"
                ElseIf itemName = "convert" Then
                    Label3.Text = "Default Value: 300"
                ElseIf itemName = "hypnosis" Then
                    Label3.Text = "Default Value: 240"
                ElseIf itemName = "erosion" Then
                    Label3.Text = "Default Value: 240"
                ElseIf itemName = "earthquake" Then
                    Label3.Text = "Default Value: 240"
                ElseIf itemName = "flatten" Then
                    Label3.Text = "Default Value: 240"
                ElseIf itemName = "lightning" Then
                    Label3.Text = "Default Value: 180"
                ElseIf itemName = "tornado" Then
                    Label3.Text = "Default Value: 180"
                ElseIf itemName = "firestorm" Then
                    Label3.Text = "Default Value: 180"
                ElseIf itemName = "swamp" Then
                    Label3.Text = "Default Value: 180"
                ElseIf itemName = "landbridge" Then
                    Label3.Text = "Default Value: 180"
                ElseIf itemName = "swarm" Then
                    Label3.Text = "Default Value: 45"
                ElseIf itemName = "invisibillity" Then
                    Label3.Text = "Default Value: 120"
                ElseIf itemName = "magic sheild" Then
                    Label3.Text = "Default Value: 120"
                ElseIf itemName = "teleport" Then
                    Label3.Text = "Default Value: 120"
                ElseIf itemName = "ghost army" Then
                    Label3.Text = "Default Value: 60"
                ElseIf itemName = "teleport" Then
                    Label3.Text = "Default Value: 120"
                ElseIf itemName = "armageddon" Then
                    Label3.Text = "Default Value: 60"
                End If
            End If
            ' These are the Available Slots defaults for the items this section lists. Any value
            ' shown here is copied into the box by Button2_Click.
            If section = "Available Slots" Then
                '=====================================================================================
                '                   Max ammount of a spell avalaible
                '=====================================================================================
                If itemName = "blast" Then
                    Label3.Text = "Default Value: 4"
                ElseIf itemName = "angle of death" Then
                    Label3.Text = "Default Value: 1"
                ElseIf itemName = "volcano" Then
                    Label3.Text = "Default Value: 1"
                ElseIf itemName = "convert" Then
                    Label3.Text = "Default Value: 4"
                ElseIf itemName = "hypnosis" Then
                    Label3.Text = "Default Value: 3"
                ElseIf itemName = "erosion" Then
                    Label3.Text = "Default Value: 2"
                ElseIf itemName = "earthquake" Then
                    Label3.Text = "Default Value: 2"
                ElseIf itemName = "flatten" Then
                    Label3.Text = "Default Value: 3"
                ElseIf itemName = "lightning" Then
                    Label3.Text = "Default Value: 4"
                ElseIf itemName = "tornado" Then
                    Label3.Text = "Default Value: 3"
                ElseIf itemName = "firestorm" Then
                    Label3.Text = "Default Value: 2"
                ElseIf itemName = "swamp" Then
                    Label3.Text = "Default Value: 3"
                ElseIf itemName = "landbridge" Then
                    Label3.Text = "Default Value: 4"
                ElseIf itemName = "swarm" Then
                    Label3.Text = "Default Value: 4"
                ElseIf itemName = "invisibillity" Then
                    Label3.Text = "Default Value: 4"
                ElseIf itemName = "magic sheild" Then
                    Label3.Text = "Default Value: 4"
                ElseIf itemName = "bloodlust" Then
                    Label3.Text = "Default Value: 4"
                ElseIf itemName = "ghost army" Then
                    Label3.Text = "Default Value: 4"
                ElseIf itemName = "teleport" Then
                    Label3.Text = "Default Value: 4"
                ElseIf itemName = "armageddon" Then
                    Label3.Text = "Default Value: 1"
                End If
            End If
        Else
            ' This text also feeds Button2_Click. Pressing Default here writes "No Val" into the
            ' box, and MaskedTextBox1_TextChanged then saves it under the item's name.
            Label3.Text = "Default Value: No Val"
        End If
        '=========================================================
        '            Let's LIST DATA O.o
        '=========================================================
        Label2.Text = "Object: " & ListBox1.SelectedItem.ToString

        ' The value name is root, section and the item text joined with no separator. For example
        ' "Spells" & "Ranges" & "Blast" gives "SpellsRangesBlast", so renaming any of the three
        ' strings stops old saved values from being found. Label2 must already hold the new item
        ' before this line, because the name is read back out of it.
        Dim reg As Object = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RalriLia\Pop Game Vals\Save", root & section & Label2.Text.Replace("Object: ", Nothing), "Nothing")
        ' The handler is off while the loaded value is shown, so the fallback "Nothing" for an
        ' unsaved item is not stored. If the Save key itself is absent, GetValue returns Nothing
        ' instead of the fallback.
        RemoveHandler MaskedTextBox1.TextChanged, AddressOf MaskedTextBox1_TextChanged
        ' The loaded value, or the fallback "Nothing" for an unsaved item, fills the box while
        ' saving is switched off.
        MaskedTextBox1.Text = reg
        ' The remove and add must stay paired, with nothing between them that can leave the
        ' handler early. Otherwise edits would stop being saved until the form is reopened.
        AddHandler MaskedTextBox1.TextChanged, AddressOf MaskedTextBox1_TextChanged

    End Sub

    ''' <summary>
    ''' Runs on every keystroke and on every change made from code, so clicking Default saves
    ''' too. No mask is set in the designer, so any text is stored exactly as typed, as a string
    ''' value. Nothing is saved while no item is chosen, as Label2 may still name another
    ''' section's item.
    ''' </summary>
    Private Sub MaskedTextBox1_TextChanged(sender As Object, e As EventArgs) Handles MaskedTextBox1.TextChanged
        If ListBox1.SelectedItem Is Nothing Then Exit Sub
        ' The value name must be built exactly as in ListBox1_SelectedIndexChanged, or saved
        ' values will never load back. SetValue creates the Save key if it does not exist, so the
        ' first edit also creates the key.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\RalriLia\Pop Game Vals\Save", root & section & Label2.Text.Replace("Object: ", Nothing), MaskedTextBox1.Text)
    End Sub

    ''' <summary>
    ''' Copies the number shown in Label3 into the box by stripping its prefix. For example,
    ''' "Default Value: 3072" becomes "3072". Setting the text fires MaskedTextBox1_TextChanged,
    ''' which saves it.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' If Label3 has not been set for the current item, the box receives whatever text Label3
        ' last held.
        MaskedTextBox1.Text = Label3.Text.Replace("Default Value: ", Nothing)
    End Sub

    ''' <summary>
    ''' Runs before the form is shown and acts as a gate. The editor opens only when the Save key
    ''' already holds the value "NoRegistery".
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The fallback 0 is returned when the key exists but the value is missing. When the key
        ' itself is absent, Nothing is returned.
        Dim regt As Object = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\RalriLia\Pop Game Vals\Save", "NoRegistery", 0)
        ' Only a stored value that compares equal to "1" lets loading continue. The fallback 0 and
        ' Nothing both fail this test.
        If regt = "1" Then
            'Nada
        Else
            ' After the message, End stops the whole application at once. The form never appears
            ' and no close events run.
            MsgBox("Import Registery Database")
            End
        End If

    End Sub
End Class
