''' <summary>
''' Lets the user choose files and hands them to other forms: one file goes to frmMod, several go to
''' frmMods, and a chosen folder is passed to ListFolder before frmDrive opens. A timer runs from
''' Load until the form closes, keeping the delete and clear buttons tied to whether listFiles has
''' entries. Double-clicking an entry parses it into the shared testoMod and fullTestoMod values
''' before frmMod opens. Every move to another form hides this one, and closing it shows frmMain
''' again.
''' </summary>
Public Class frmFile

    Private Sub frmFile_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stopped here because Load starts it, so the button refresh runs only between load and
        ' close.
        tmrBut.Enabled = False
        frmMain.Show()
    End Sub

    Private Sub frmFile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions come from listLang at the fixed indexes 51 to 58.
        Me.Text = listLang.Items(51)
        Label1.Text = listLang.Items(52)
        Button1.Text = listLang.Items(53)
        Button2.Text = listLang.Items(54)
        cmdDel.Text = listLang.Items(55)
        cmdAll.Text = listLang.Items(56)
        cmdInd.Text = listLang.Items(57)
        cmdAva.Text = listLang.Items(58)
        tmrBut.Enabled = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Only the label text comes from listLang, so the filter always matches every file.
        cdOpen.Filter = listLang.Items(59) & "(*.*)|*.*"
        If cdOpen.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' A cancel leaves on the line above. One file goes to the single-file editor through
        ' nomeFiles, and several go to the multi-file form through arrFiles.
        Select Case cdOpen.FileNames.Length
            ' Nothing happens when the dialog returns no file names.
            Case 0

            Case 1
                nomeFiles = cdOpen.FileName
                ' Cleared so that the next dialog does not offer the last name.
                cdOpen.FileName = ""
                Me.Hide()
                frmMod.Show()
            Case Else
                arrFiles = cdOpen.FileNames
                cdOpen.FileName = ""
                Me.Hide()
                frmMods.Show()
        End Select
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDel.Click
        ' With nothing selected, SelectedItems(0) raises an error, and this line turns the click
        ' into a no-op.
        On Error Resume Next
        listFiles.Items.Remove(listFiles.SelectedItems(0))
    End Sub

    ''' <summary>
    ''' Polls the list instead of reacting to each change, so any code that edits listFiles is
    ''' reflected within one tick.
    ''' </summary>
    Private Sub tmrBut_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrBut.Tick
        If listFiles.Items.Count > 0 Then
            cmdDel.Enabled = True
            cmdAll.Enabled = True
        Else
            cmdDel.Enabled = False
            cmdAll.Enabled = False
        End If
        ' With three entries, the title reads caption 51 followed by " (3)".
        Me.Text = listLang.Items(51) & " (" & listFiles.Items.Count & ")"
    End Sub

    Private Sub cmdAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAll.Click
        listFiles.Items.Clear()
    End Sub

    Private Sub listFiles_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles listFiles.MouseDoubleClick
        Dim tmpVal As String()
        Dim tmpPart As String()
        On Error GoTo L0
        indice = listFiles.SelectedIndex
        modif = True
        ' An entry reads "path" - "name", more. For example, "C:\a-b.txt" - "a", FF gives
        ' fullTestoMod from "C:\a-b.txt" and testoMod from "a". An entry without a closing quote
        ' before " -", or no selection, jumps to L0, but indice and modif stay changed.
        tmpVal = Split(listFiles.Items(indice), Chr(34) & " -")
        ' Only the text before the first comma after the separator is kept as the name.
        tmpPart = Split(Trim(tmpVal(1)), ",")
        testoMod = InApici(tmpPart(0))
        fullTestoMod = InApici(Trim(tmpVal(0)))
        Me.Hide()
        frmMod.Show()
L0:
        Exit Sub
    End Sub

    Private Sub cmdInd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInd.Click
        Me.Hide()
        frmGen.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        cdFolder.ShowNewFolderButton = False
        If cdFolder.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' An empty path skips the listing and leaves the form shown.
        If Len(cdFolder.SelectedPath) <> 0 Then
            lblNotify.Text = listLang.Items(60)
            ' Disabled while ListFolder runs so that no other button can start work before the
            ' listing ends.
            Me.Enabled = False
            ListFolder(cdFolder.SelectedPath)
            lblNotify.Text = ""
            Me.Enabled = True

            Me.Hide()
            frmDrive.Show()
        End If
    End Sub

    Private Sub cmdAva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAva.Click
        ' frmPop opens only when the list has entries; otherwise message 61 is shown and the form
        ' stays open.
        If listFiles.Items.Count > 0 Then
            Me.Hide()
            frmPop.Show()
        Else
            MsgBox(listLang.Items(61), MsgBoxStyle.Critical)
            Exit Sub
        End If
    End Sub

End Class
