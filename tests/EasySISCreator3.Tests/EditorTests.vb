''' <summary>
''' Drives the main form's editor through its menu items on the one UI thread that Ui.Run provides.
''' It checks the script text, the coloured list that shows it, the Save and Build items, the
''' edition items and the About box. Each test queues its dialog answers with Expect before clicking
''' the item that opens those dialogs. It then reads back what each dialog showed from Answered,
''' whose index counts the dialogs answered since the test began. Script is the shared sample
''' package, with a comment line, a language line, a header and two file lines.
''' </summary>
Public Class EditorTests
    ''' <summary>
    ''' Five lines joined by CRLF give five rows in read mode. The last line, with an empty
    ''' destination and FT, TA options, is the one the fifth row is checked against.
    ''' </summary>
    Private Const Script As String = "; made by hand" & vbCrLf & "&EN" & vbCrLf & "#{""App""}, (0x00000000), 1, 0, 0, TYPE=SA" & vbCrLf & """a.txt"" - ""!:\a.txt"", FF" & vbCrLf & """p.txt"" - """", FT, TA"

    <Fact>
    Sub OpenPkgShowsTheScriptAsAColouredListAndRefusesOtherFiles()
        Ui.Run(Sub()
                   Dim folder = NewFolder()
                   File.WriteAllText(Path.Combine(folder, "SETUP.PKG"), Script)
                   File.WriteAllText(Path.Combine(folder, "notes.txt"), "x")
                   ' Read mode is switched on first, so after loading it is the list, not the text
                   ' box, that must be visible.
                   Forms.frmMain.ModalitàLetturaToolStripMenuItem.PerformClick()
                   ' The answer is queued before the click because the picker opens modally inside
                   ' PerformClick, and the Ui timer types the path and clicks Open while it waits.
                   Expect("Open", Path.Combine(folder, "SETUP.PKG"))
                   Forms.frmMain.ApriPKGToolStripMenuItem.PerformClick()
                   Assert.Equal(Script, Forms.frmMain.txtPkg.Text)
                   Dim rows = Forms.frmMain.listPKG.Items
                   Assert.Equal(5, rows.Count)
                   Assert.True(Forms.frmMain.listPKG.Visible)
                   ' Two spaces are expected: one after the label, and the one that followed the
                   ' semicolon in Script.
                   Assert.Equal(Lang(15) & "  made by hand", rows(0).Text)
                   Assert.Equal(Color.DarkOrange, rows(0).ForeColor)
                   Assert.Equal(Lang(16) & " EN", rows(1).Text)
                   Assert.Equal(Color.Blue, rows(2).ForeColor)
                   Assert.Equal(Lang(23) & " ""a.txt"" - ""!:\a.txt"", FF", rows(3).Text)
                   ' The fifth row carries two labels before the line's own text.
                   Assert.Equal(Lang(24) & " " & Lang(27) & " ""p.txt"" - """", FT, TA", rows(4).Text)

                   ' A file that is not a package needs two answers: the picker, then the OK of
                   ' the refusal. That refusal is Answered(2), after the first picker (0) and this
                   ' one (1).
                   Expect("Open", Path.Combine(folder, "notes.txt"))
                   Expect("OK")
                   Forms.frmMain.ApriPKGToolStripMenuItem.PerformClick()
                   Assert.Equal(Lang(39), Answered(2))
                   ' The refused file leaves the editor's text as it was.
                   Assert.Equal(Script, Forms.frmMain.txtPkg.Text)
               End Sub)
    End Sub

    <Fact>
    Sub EditModeRecoloursAndAnEmptyTextDisablesSaveAndBuild()
        Ui.Run(Sub()
                   Forms.frmMain.ModalitàModificaToolStripMenuItem.PerformClick()
                   Assert.True(Forms.frmMain.txtPkg.Visible)
                   Assert.False(Forms.frmMain.listPKG.Visible)
                   ' Setting the text recolours the list even while it is hidden, and this line is
                   ' expected in violet.
                   Forms.frmMain.txtPkg.Text = "(0x101F6F88), 0, 0, 0, {""Series60ProductID""}"
                   Assert.Equal(Color.Violet, Forms.frmMain.listPKG.Items(0).ForeColor)
                   Assert.True(Forms.frmMain.SalvaPKGToolStripMenuItem.Enabled)
                   Assert.True(Forms.frmMain.CreaSISToolStripMenuItem.Enabled)
                   ' An empty text turns both Save and Build off again.
                   Forms.frmMain.txtPkg.Text = ""
                   Assert.False(Forms.frmMain.SalvaPKGToolStripMenuItem.Enabled)
                   Assert.False(Forms.frmMain.CreaSISToolStripMenuItem.Enabled)
                   Forms.frmMain.ModalitàLetturaToolStripMenuItem.PerformClick()
                   Assert.False(Forms.frmMain.txtPkg.Visible)
                   Assert.True(Forms.frmMain.listPKG.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub SavePkgWritesTheEditorsText()
        Ui.Run(Sub()
                   Dim file = Path.Combine(NewFolder(), "saved.pkg")
                   Forms.frmMain.txtPkg.Text = Script
                   ' The Save dialog gets the path, and the OK closes the confirmation that
                   ' follows, which is Answered(1).
                   Expect("Save", file)
                   Expect("OK")
                   Forms.frmMain.SalvaPKGToolStripMenuItem.PerformClick()
                   ' The file holds the editor text unchanged.
                   Assert.Equal(Script, IO.File.ReadAllText(file))
                   Assert.Equal(Lang(40), Answered(1))
               End Sub)
    End Sub

    <Fact>
    Sub EditionsAreCheckedOneAtATimeAndNamedInTheTitle()
        Ui.Run(Sub()
                   ' The two edition items act as a pair: checking one unchecks the other, and the
                   ' title names the checked one in brackets.
                   Forms.frmMain.RdEditionToolStripMenuItem.PerformClick()
                   Assert.True(Forms.frmMain.RdEditionToolStripMenuItem.Checked)
                   Assert.False(Forms.frmMain.NdEditionToolStripMenuItem.Checked)
                   Assert.Equal("Easy SIS Creator 3 [" & Lang(10) & "]", Forms.frmMain.Text)
                   Forms.frmMain.NdEditionToolStripMenuItem.PerformClick()
                   Assert.False(Forms.frmMain.RdEditionToolStripMenuItem.Checked)
                   Assert.True(Forms.frmMain.NdEditionToolStripMenuItem.Checked)
                   Assert.Equal("Easy SIS Creator 3 [" & Lang(9) & "]", Forms.frmMain.Text)
               End Sub)
    End Sub

    <Fact>
    Sub AboutNamesTheProgramAndItsAuthor()
        Ui.Run(Sub()
                   Expect("OK")
                   Forms.frmMain.InformazioniToolStripMenuItem.PerformClick()
                   ' The About box is the first and only dialog, and its message is the program
                   ' name, a blank line, then Lang(14) and a name.
                   Assert.Equal("Easy SIS Creator 3" & vbNewLine & vbNewLine & Lang(14) & " RenraRio", Answered(0))
               End Sub)
    End Sub
End Class
