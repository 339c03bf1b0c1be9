Imports System.Reflection

''' <summary>
''' Walks the wizard forms by clicking their buttons. The tests check the general-details messages,
''' the script written on finish, the way Back keeps entries, and how the files list is added to,
''' edited and emptied.
''' </summary>
Public Class WizardTests
    <Fact>
    Sub GeneralDetailsAreCheckedBeforeTheFilesStep()
        Ui.Run(Sub()
                   Forms.frmMain.NdEditionToolStripMenuItem.PerformClick()
                   Forms.frmMain.WizardToolStripMenuItem.PerformClick()
                   Dim gen = Forms.frmGen
                   ' Each case has one bad field plus the language index of the message expected:
                   ' an empty name gives 77, the short UID "0x123" gives 78, and an empty build
                   ' gives 79.
                   For Each fault In {({"", "0x00000000", "0", "V", "77"}), ({"App", "0x123", "0", "V", "78"}), ({"App", "0x00000000", "", "V", "79"})}
                       gen.txtName.Text = fault(0) : gen.txtUID.Text = fault(1) : gen.txtBuild.Text = fault(2) : gen.txtVendor.Text = fault(3)
                       Expect("OK")
                       gen.Button1.PerformClick()
                       Assert.Equal(Lang(CInt(fault(4))), Answered.Last())
                   Next
                   ' 3rd Edition also asks for the vendor.
                   Forms.frmMain.RdEditionToolStripMenuItem.PerformClick()
                   ' In 3rd Edition an empty vendor is refused with Lang(80) and frmGen stays
                   ' open.
                   gen.txtBuild.Text = "0" : gen.txtVendor.Text = ""
                   Expect("OK")
                   gen.Button1.PerformClick()
                   Assert.Equal(Lang(80), Answered.Last())
                   Assert.True(gen.Visible)
                   gen.txtVendor.Text = "Vendor"
                   ' No answer is queued here because no message box is expected; Button1 hides
                   ' frmGen and shows frmFile.
                   gen.Button1.PerformClick()
                   Assert.False(gen.Visible)
                   Assert.True(Forms.frmFile.Visible)
                   Forms.frmMain.NdEditionToolStripMenuItem.PerformClick()
                   chiudiForm()
               End Sub)
    End Sub

    <Fact>
    Sub FinishWritesTheWholeScriptAndBackKeepsWhatWasEntered()
        Ui.Run(Sub()
                   Dim folder = NewFolder()
                   Dim app = Path.Combine(folder, "app.exe"), data = Path.Combine(folder, "a.txt")
                   File.WriteAllText(app, "run") : File.WriteAllText(data, "data")
                   Forms.frmMain.NdEditionToolStripMenuItem.PerformClick()
                   Forms.frmMain.WizardToolStripMenuItem.PerformClick()
                   Forms.frmGen.txtName.Text = "App"
                   ' Only the name is set, and the other fields keep defaults that yield the UID
                   ' 0x00000000 and the version 1, 0, 0 seen in the final script.
                   Forms.frmGen.Button1.PerformClick()

                   Expect("Open", data)
                   Forms.frmFile.Button1.PerformClick()
                   ' cmdE picks drive E and txtName a folder, so the destination shown becomes
                   ' E:\sys\a.txt.
                   Forms.frmMod.cmdE.PerformClick()
                   Forms.frmMod.txtName.Text = "\sys"
                   Assert.Equal("E:\sys\a.txt", Forms.frmMod.lblNome.Text)
                   Forms.frmMod.cmdOK.PerformClick()
                   Forms.frmFile.cmdAva.PerformClick()

                   Forms.frmPop.txtPop.Text = "Hello"
                   ' Type index 1 makes the popup line end with ", FT, TS", and the file named by
                   ' the line's quoted part holds the typed text.
                   Forms.frmPop.cmbType.SelectedIndex = 1
                   Forms.frmPop.cmdAdd.PerformClick()
                   Dim popup = Forms.frmPop.listPop.Items(0).Text
                   Assert.Equal("Hello", File.ReadAllText(InApici(popup)))
                   Forms.frmPop.cmdAva.PerformClick()

                   Forms.frmRun.txtRun.Text = app
                   Forms.frmRun.cmdP.PerformClick()
                   Forms.frmRun.cmbPar.SelectedItem = "RUNWAITEND"
                   ' The test lets the forms run until cmdAdd is enabled after the parameter is
                   ' chosen.
                   Assert.True(WaitFor(Function() Forms.frmRun.cmdAdd.Enabled))
                   Forms.frmRun.cmdAdd.PerformClick()

                   ' Back to the first step and forward again: every list keeps its entries.
                   Forms.frmRun.cmdInd.PerformClick()
                   Forms.frmPop.cmdInd.PerformClick()
                   Forms.frmFile.cmdInd.PerformClick()
                   Assert.Equal("App", Forms.frmGen.txtName.Text)
                   Forms.frmGen.Button1.PerformClick()
                   Assert.Equal(1, Forms.frmFile.listFiles.Items.Count)
                   Forms.frmFile.cmdAva.PerformClick()
                   Assert.Equal(1, Forms.frmPop.listPop.Items.Count)
                   Forms.frmPop.cmdAva.PerformClick()
                   Assert.Equal(1, Forms.frmRun.listRun.Items.Count)
                   Forms.frmRun.cmdAva.PerformClick()

                   Assert.True(Forms.frmMain.Visible)
                   ' On finish, sections are separated by blank lines: the header lines, the file
                   ' line with its chosen destination, the popup line, and the run line. The run
                   ' line's destination falls back to !:\ plus the file name, with FR, RI before
                   ' the chosen parameter.
                   Assert.Equal("&EN" & vbNewLine &
                                "#{""App""}, (0x00000000), 1, 0, 0, TYPE=SA" & vbNewLine &
                                "(0x101F6F88), 0, 0, 0, {""Series60ProductID""}" & vbNewLine & vbNewLine &
                                """" & data & """ - ""E:\sys\a.txt"", FF" & vbNewLine & vbNewLine &
                                popup & vbNewLine & vbNewLine &
                                """" & app & """ - ""!:\app.exe"", FR, RI, RUNWAITEND" & vbNewLine, Forms.frmMain.txtPkg.Text)
                   Assert.EndsWith(", FT, TS", popup)
               End Sub)
    End Sub

    <Fact>
    Sub FilesStepAddsSeveralFilesAndAFolderEditsAndDeletesEntries()
        Ui.Run(Sub()
                   Dim folder = Path.Combine(NewFolder(), "my-files")
                   Directory.CreateDirectory(Path.Combine(folder, "sub"))
                   For Each name In {"a.txt", "b.txt", Path.Combine("sub", "c.txt")}
                       File.WriteAllText(Path.Combine(folder, name), name)
                   Next
                   Forms.frmMain.WizardToolStripMenuItem.PerformClick()
                   Forms.frmGen.Button1.PerformClick()
                   Dim files = Forms.frmFile.listFiles.Items

                   ' Moving on with an empty files list is refused with Lang(61).
                   Expect("OK")
                   Forms.frmFile.cmdAva.PerformClick()
                   Assert.Equal(Lang(61), Answered.Last())

                   ' Two files picked at once go into the name box as quoted names separated by a
                   ' space, and frmMods then gives both the same folder.
                   Expect("Open", """" & Path.Combine(folder, "a.txt") & """ """ & Path.Combine(folder, "b.txt") & """")
                   Forms.frmFile.Button1.PerformClick()
                   Forms.frmMods.cmdP.PerformClick()
                   Forms.frmMods.txtName.Text = "data"
                   Forms.frmMods.cmdOK.PerformClick()
                   Assert.Equal({"""" & Path.Combine(folder, "a.txt") & """ - ""!:\data\a.txt"", FF",
                                 """" & Path.Combine(folder, "b.txt") & """ - ""!:\data\b.txt"", FF"}, files.Cast(Of String)())
                   ' Cancelled dialogs open nothing, after a pick and after a folder whose drive form was closed.
                   Expect("Cancel")
                   ' A cancelled picker shows neither frmMod nor frmMods.
                   Forms.frmFile.Button1.PerformClick()
                   Assert.False(Forms.frmMod.Visible Or Forms.frmMods.Visible)

                   ' Button2 opens the folder picker and then frmDrive. Closing frmDrive adds
                   ' nothing, cancelling the picker shows no frmDrive, and picking E adds c.txt
                   ' directly under E: as the third entry.
                   Forms.frmFile.cdFolder.SelectedPath = Path.Combine(folder, "sub")
                   Expect("OK")
                   Forms.frmFile.Button2.PerformClick()
                   Forms.frmDrive.Close()
                   Expect("Cancel")
                   Forms.frmFile.Button2.PerformClick()
                   Assert.False(Forms.frmDrive.Visible)
                   Expect("OK")
                   Forms.frmFile.Button2.PerformClick()
                   Forms.frmDrive.cmdE.PerformClick()
                   Assert.Equal("""" & Path.Combine(folder, "sub", "c.txt") & """ - ""E:" & Path.DirectorySeparatorChar & "c.txt"", FF", files(2))

                   ' A double-click opens the entry in frmMod, whose OK replaces it.
                   Forms.frmFile.listFiles.SelectedIndex = 1
                   ' The protected OnMouseDoubleClick is invoked by reflection to raise a
                   ' double-click on the selected second entry.
                   GetType(Control).GetMethod("OnMouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Forms.frmFile.listFiles, {New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0)})
                   Assert.Equal("!:\data\b.txt", Forms.frmMod.lblNome.Text)
                   ' Picking drive C in place of ! rewrites only that entry, so the list still
                   ' holds three.
                   Forms.frmMod.cmdC.PerformClick()
                   Forms.frmMod.cmdOK.PerformClick()
                   Assert.Equal("""" & Path.Combine(folder, "b.txt") & """ - ""C:\data\b.txt"", FF", files(1))
                   Assert.Equal(3, files.Count)

                   ' The test lets the forms run until cmdDel is enabled; cmdDel then removes the
                   ' selected, just-edited entry, and cmdAll empties the list.
                   Assert.True(WaitFor(Function() Forms.frmFile.cmdDel.Enabled))
                   Forms.frmFile.cmdDel.PerformClick()
                   Assert.Equal(2, files.Count)
                   Assert.DoesNotContain(files.Cast(Of String)(), Function(f) f.Contains("C:\data\b.txt"))
                   Forms.frmFile.cmdAll.PerformClick()
                   Assert.Equal(0, files.Count)
                   chiudiForm()
               End Sub)
    End Sub
End Class
