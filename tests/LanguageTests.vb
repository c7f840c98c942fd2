Imports OPCR_Manager

''' <summary>The language menu and the translation rules it rests on.</summary>
Public Class LanguageTests
    Inherits ProgramTest

    ''' <summary>
    ''' The tray menu is opened first so that the language submenu can drop down from it. The item
    ''' is chosen by its exact text, and Single throws when no item or more than one item carries
    ''' that text. ClickMenuItem raises the menu's ItemClicked rather than only the item's Click.
    ''' </summary>
    Private Shared Sub ChooseLanguage(ByVal main As FormMain, ByVal name As String)
        OpenTrayMenu(main)
        main.ContextMenuLanguage.ShowDropDown()
        ClickMenuItem(main.LanguageContextMenu.Items.Cast(Of ToolStripItem).Single(Function(item) item.Text = name))
    End Sub

    <Fact>
    Public Sub EnglishFromTheMenuReachesEveryFormAndIsRemembered()
        Dim main As FormMain = OpenMain()
        ' The menu order matters: English sits at index 1, which is the item checked after
        ' choosing it, and choosing Italiano later stores 0 as the Language setting.
        Assert.Equal({"Italiano", "English"}, main.LanguageContextMenu.Items.Cast(Of ToolStripItem).Select(Function(item) item.Text))
        ChooseLanguage(main, "English")
        Assert.True(CType(main.LanguageContextMenu.Items(1), ToolStripMenuItem).Checked)
        Assert.Equal({"Scale", "Address", "Status"}, {main.ColumnName.HeaderText, main.ColumnIP.HeaderText, main.ColumnStatus.HeaderText})
        Assert.Equal({"Exit...", " Empty list "}, {main.ContextMenuExit.Text, main.LblNumRecords.Text})
        Assert.Equal("Next", main.ToolTip.GetToolTip(main.BtnNext))
        ' These forms are built only after the choice, so each one must pick up the current
        ' language when it is created.
        Using device As New FormDevice, settings As New FormSettings, snapshot As New FormUrlSnapshot, about As New FormAbout
            Assert.Equal({"Description:", "Cancel", "Storage settings", "Snapshots", "About Ixdezo PC Recorder"}, {device.Label1.Text, device.BtnCancel.Text, settings.Text, snapshot.LblTitle.Text, about.Text})
        End Using

        ' Exiting with Yes persists the choice. Reload and Initialize then read it back as a new
        ' start would, and the activation window built afterwards must come up in English.
        OpenTrayMenu(main)
        Assert.NotNull(Dialogs.AnswerMessage(DialogResult.Yes, Sub() main.ContextMenuExit.PerformClick()))
        OPCR_Manager.My.Settings.Reload()
        OPCR_Manager.My.Languages.Initialize()
        Using activation As New SoftwareActivation
            Assert.Equal("System not registered", activation.LblTitle.Text)
        End Using

        main = OpenMain()
        ChooseLanguage(main, "Italiano")
        Assert.Equal({"Bilancia", "Esci..."}, {main.ColumnName.HeaderText, main.ContextMenuExit.Text})
        Assert.Equal(0, OPCR_Manager.My.Settings.Language)
    End Sub

    <Fact>
    Public Sub DebugTranslateReachesNestedControlsAndKeepsTextsWithoutEntry()
        ' Initialize is called before SetCurrent(1), which selects English under the same
        ' numbering the menu uses.
        OPCR_Manager.My.Languages.Initialize()
        OPCR_Manager.My.Languages.SetCurrent(1)
        Using form As New Form With {.Text = "Informazioni su"}
            Dim inner As New Label With {.Text = "Annulla"}
            Dim panel As New Panel
            panel.Controls.Add(inner)
            form.Controls.Add(panel)
            form.Controls.Add(New Label With {.Text = "Testo senza traduzione"})
            ' DebugTranslate must walk into the panel to reach the inner label, and it leaves a
            ' text that has no entry unchanged.
            OPCR_Manager.My.Languages.DebugTranslate(form)
            Assert.Equal({"About", "Cancel", "Testo senza traduzione"}, {form.Text, inner.Text, form.Controls(1).Text})
        End Using
        ' tr also returns a text without an entry as it is. Under language 0 the Italian text
        ' comes back unchanged.
        Assert.Equal("Testo senza traduzione", tr("Testo senza traduzione"))
        OPCR_Manager.My.Languages.SetCurrent(0)
        Assert.Equal("Annulla", tr("Annulla"))
    End Sub

End Class
