''' <summary>
''' Builds copy-instruction lines from the chosen drive, the folder name and each path in
''' modFunctions.arrFiles, then adds them to frmFile.listFiles. The drive buttons and txtName only
''' set the pieces, and cmdOK joins them. Closing the form, including through cmdOK, sets arrFiles
''' to Nothing, clears frmFile.List1 and shows frmFile, so the loop must finish before Close.
''' </summary>
Public Class frmMods

    ''' <summary>
    ''' Each drive button only replaces lblDrive.Text with a value ending in a backslash.
    ''' </summary>
    Private Sub cmdC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdC.Click
        lblDrive.Text = "C:\"
    End Sub

    Private Sub cmdE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdE.Click
        lblDrive.Text = "E:\"
    End Sub

    Private Sub cmdP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdP.Click
        lblDrive.Text = "!:\"
    End Sub

    Private Sub txtName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.GotFocus
        txtName.BackColor = Color.White
    End Sub

    Private Sub txtName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.LostFocus
        txtName.BackColor = Color.FromKnownColor(KnownColor.Window)
    End Sub

    Private Sub txtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
        ' Writing Text below raises TextChanged again, so every leading backslash is stripped in
        ' turn, keeping "C:\" and "\Games" from joining as "C:\\Games".
        If Strings.Left(txtName.Text, 1) = "\" Then
            txtName.Text = Strings.Right(txtName.Text, Len(txtName.Text) - 1)
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' a ogni stringa di output viene messa alla fine la parola FF
        ' che indica la sostituzione della sorgente con destinazione
        '----------------------------------------------------------------
        For s = 0 To modFunctions.arrFiles.Length - 1
            ' A separator is added only when needed: "Games" gives "C:\Games\" before the file
            ' name, while "Games\" or an empty name gives "C:\Games\" or "C:\" as is.
            If Strings.Right(txtName.Text, 1) = "\" Or Len(txtName.Text) = 0 Then
                frmFile.listFiles.Items.Add(Chr(34) & modFunctions.arrFiles(s) & Chr(34) & " - " & Chr(34) & lblDrive.Text & txtName.Text & GetFileName(modFunctions.arrFiles(s)) & Chr(34) & ", FF")
            Else
                frmFile.listFiles.Items.Add(Chr(34) & modFunctions.arrFiles(s) & Chr(34) & " - " & Chr(34) & lblDrive.Text & txtName.Text & "\" & GetFileName(modFunctions.arrFiles(s)) & Chr(34) & ", FF")
            End If
        Next s

        Me.Close()
        frmFile.Show()

    End Sub

    Private Sub frmMods_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        modFunctions.arrFiles = Nothing
        frmFile.List1.Items.Clear()

        Me.Hide()
        frmFile.Show()

    End Sub

    Private Sub frmMods_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Captions come from listLang by fixed index.
        Me.Text = listLang.Items(101)
        Label1.Text = listLang.Items(50)
        cmdOK.Text = listLang.Items(83)

    End Sub


End Class
