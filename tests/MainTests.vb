' Drives frmMain and its menu dialogs in the test process: the start, the project, licence and
' terrain dialogs, the weld panels and the results painted beside them. The globals are shared by
' every test, so a test that needs a known state sets it first. UseTempDataFolder gives the start
' an empty data folder, and the section test puts ProfListSteel back afterwards. The panel checks
' read frmMain.Results(), the same text the window paints.
Imports Globals
Imports Xunit

''' <summary>
''' The jobs of aMain: the start, project information, licence and terrain information.
''' </summary>
Public Class MainTests

    ''' <summary>
    ''' The folder ends with a separator, as GlobalMain requires, and is not created here.
    ''' frmMain_Load creates it, so the start finds no SetupWeld.xml or licence file from an earlier
    ''' run. It changes the shared global for every later test.
    ''' </summary>
    Public Shared Sub UseTempDataFolder()
        GlobalMain.Main.ProgramDatafolder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()) & Path.DirectorySeparatorChar
    End Sub

    <Fact>
    Sub Start_CreatesDataFolder_SavedCodeRefusedMeansDemo()
        UseTempDataFolder()
        Directory.CreateDirectory(GlobalMain.Main.ProgramDatafolder)
        File.WriteAllText(GlobalMain.Main.ProgramDatafolder & GlobalMain.Main.LicenseFile, "ANY-CODE")
        ' Demo is set False first, so a True afterwards can only come from frmMain_Load setting it
        ' from LicCheck. checkLicense as shown refuses every code, so the saved file still leaves
        ' demo mode.
        GlobalMain.Main.Demo = False
        Using frm As New aMain.frmMain
            ' Show raises Load, which runs the start: the title, the data folder, the weld setting
            ' and the licence.
            frm.Show()
            Assert.Equal("Weld: Untitled", frm.Text)
            Assert.False(GlobalMain.LicCheck)
            Assert.True(GlobalMain.Main.Demo)
        End Using
    End Sub

    <Fact>
    Sub General_TypedNameAndIdentificationReachProject()
        Using frm As New aMain.frmGeneral
            frm.Show()
            Find(Of TextBox)(frm, "txtProj").Text = "Bridge"
            Find(Of TextBox)(frm, "txtIdent").Text = "B-12"
            frm.ValidateChildren()
            Assert.Equal("Bridge", GlobalMain.p_Nortaza.Proj)
            Assert.Equal("B-12", GlobalMain.p_Nortaza.Ident)
        End Using
    End Sub

    <Fact>
    Sub License_CodeIsRefused_DialogStays_CancelLeavesNoLicence()
        Using frm As New aMain.frmLicense
            frm.Show()
            Find(Of TextBox)(frm, "txtLic").Text = "1234-5678"
            ' A refused code brings exactly this one message and leaves the dialog open for
            ' another try.
            Dim shown = Messages(Sub() Find(Of Button)(frm, "btnOK").PerformClick())
            Assert.Equal({" Wrong license code try again "}, shown)
            Assert.False(GlobalMain.LicCheck)
            Assert.True(frm.Visible)
            Find(Of Button)(frm, "btnCancel").PerformClick()
            Assert.False(GlobalMain.LicCheck)
            Assert.False(frm.Visible)
        End Using
    End Sub

    <Fact>
    Sub Terrain_OpensAtItsSize_ClickCloses()
        Using frm As New aMain.frmInfoTerrain
            frm.Show()
            Assert.Equal(New Size(599, 685), frm.Size)
            Raise(Find(Of PictureBox)(frm, "PictureBox1"), "OnClick")
            Assert.False(frm.Visible)
        End Using
    End Sub

    ''' <summary>
    ''' Each Weld menu entry puts its panel beside the results; an edit in the panel changes the
    ''' painted results, and after Weld setting the panel is made anew.
    ''' </summary>
    <Theory>
    <InlineData("mnuWeldDetail", "txt11", "Weld A: fuk = ")>
    <InlineData("mnuWeldFatigue", "txt12", "2a (root gap) = ")>
    <InlineData("mnuWeldJoint", "txt1", "Section: ")>
    Sub MainWindow_WeldMenuShowsPanel_EditChangesResults(entry As String, box As String, heading As String)
        ' An empty data folder keeps SetupWeld's defaults, so the heading and results come from
        ' the modules' initial records.
        UseTempDataFolder()
        Using frm As New aMain.frmMain
            frm.Show()
            Dim weld = CType(frm.MainMenuStrip.Items("mnuWeld"), ToolStripMenuItem)
            weld.DropDownItems(entry).PerformClick()
            ' ShowPanel disposes the panel before, so pnlWeld holds just one form.
            Dim panel = Find(Of Panel)(frm, "pnlWeld").Controls.OfType(Of Form).Single()
            Dim before = frm.Results()
            Assert.StartsWith(heading, before)
            ' 333 differs from the box's starting value. Raising Validated acts as leaving the
            ' box, which runs the panel's check and so changes the results.
            Find(Of TextBox)(panel, box).Text = "333"
            Raise(Find(Of TextBox)(panel, box), "OnValidated")
            Assert.NotEqual(before, frm.Results())
            ' The setting dialog is closed at once. mnuWeldSetting_Click remakes the active panel
            ' whatever the dialog's result, which NotSame then proves.
            Answer("frmSetupWeld", Sub() weld.DropDownItems("mnuWeldSetting").PerformClick(), Sub(dialog) dialog.Close())
            Assert.NotSame(panel, Find(Of Panel)(frm, "pnlWeld").Controls.OfType(Of Form).Single())
        End Using
    End Sub

    ''' <summary>
    ''' A dialog opened from the menu is disposed once it closes: under Mono the finalizer of an
    ''' undisposed owned dialog lays out the main window on the finalizer thread and ends the
    ''' program.
    ''' </summary>
    <Theory>
    <InlineData("mnuProject", "mnuGeneral", "frmGeneral")>
    <InlineData("mnuProject", "mnuLicense", "frmLicense")>
    <InlineData("mnuWeld", "mnuWeldSetting", "frmSetupWeld")>
    Sub MainWindow_MenuDialog_IsDisposedOnceClosed(menu As String, entry As String, dialogType As String)
        UseTempDataFolder()
        Using frm As New aMain.frmMain
            frm.Show()
            Dim dialog As Form = Nothing
            Dim item = CType(frm.MainMenuStrip.Items(menu), ToolStripMenuItem).DropDownItems(entry)
            ' The handler keeps the dialog so that, once the menu click returns, its disposal by
            ' the Using block in frmMain can be checked.
            Answer(dialogType, Sub() item.PerformClick(), Sub(d)
                                                             dialog = d
                                                             d.Close()
                                                         End Sub)
            Assert.True(dialog.IsDisposed)
        End Using
    End Sub

    ''' <summary>
    ''' Closing the window validates its children under Mono; the joint panel's hidden, empty
    ''' cope hole box must not bring a message then.
    ''' </summary>
    <Fact>
    Sub MainWindow_CloseWithJointPanel_BringsNoMessage()
        UseTempDataFolder()
        Using frm As New aMain.frmMain
            frm.Show()
            ' The joint panel holds a hidden, empty cope hole box. frmMain's ValidateChildren
            ' override skips hidden controls, so closing brings no message.
            CType(frm.MainMenuStrip.Items("mnuWeld"), ToolStripMenuItem).DropDownItems("mnuWeldJoint").PerformClick()
            Assert.Empty(Messages(Sub() frm.Close()))
            Assert.False(frm.Visible)
        End Using
    End Sub

    ''' <summary>
    ''' After OK in the section dialog the joint panel is made anew once the message loop is idle
    ''' (a later tick): it lists the new section, and the painted results follow the section it
    ''' shows.
    ''' </summary>
    <Fact>
    Sub MainWindow_SectionDialogOk_JointPanelListsNewSection()
        UseTempDataFolder()
        ' frmProfile's OK replaces the global list, so a copy is kept and put back in Finally for
        ' the other tests.
        Dim sections = GlobalProfile.ProfListSteel.ToList()
        Try
            Using frm As New aMain.frmMain
                ' ticks counts the handler's calls: the first opens the joint panel and the
                ' section dialog, and a later one reads the remade panel.
                Dim ticks = 0, listed As String() = Nothing, shown = "", results = ""
                Answer("frmMain", Sub() frm.ShowDialog(), Sub(main)
                                                              ticks += 1
                                                              If ticks = 1 Then
                                                                  CType(frm.MainMenuStrip.Items("mnuWeld"), ToolStripMenuItem).DropDownItems("mnuWeldJoint").PerformClick()
                                                                  Answer("frmProfile", Sub() Find(Of Button)(frm, "btnSection").PerformClick(), Sub(dialog)
                                                                                                                                                      ' The Id and sizes are text that convertDecimal
                                                                                                                                                      ' parses, S275 is a key of MatSteelData, and the new
                                                                                                                                                      ' section's NameMat becomes "Test 1 - S275".
                                                                                                                                                      Find(Of DataGridView)(dialog, "dgvProfile").Rows.Add(104, "Test 1", "S275", "250", "120", "6", "9", False)
                                                                                                                                                      Find(Of Button)(dialog, "btnOK").PerformClick()
                                                                                                                                                  End Sub)
                                                              Else
                                                                  ' By now RenewPanel has remade the panel on idle, so
                                                                  ' its list follows the new ProfListSteel.
                                                                  Dim profiles = Find(Of ComboBox)(frm, "cboProfile")
                                                                  listed = profiles.Items.Cast(Of String).ToArray()
                                                                  shown = profiles.Text
                                                                  results = frm.Results()
                                                                  main.Close()
                                                              End If
                                                          End Sub)
                Assert.Contains("Test 1 - S275", listed)
                ' Results puts ProfWeld.NameMat on its first line, so this ties the painted
                ' section to the one the box shows.
                Assert.StartsWith("Section: " & shown & vbCrLf, results)
            End Using
        Finally
            GlobalProfile.ProfListSteel.Clear()
            GlobalProfile.ProfListSteel.AddRange(sections)
        End Try
    End Sub

End Class
