''' <summary>
''' Lets the user choose a destination path for a file by picking a drive prefix and typing an
''' optional folder, with the full result previewed in lblNome. It works on shared state set before
''' it opens: modif selects edit or add mode, and testoMod, fullTestoMod, indice and nomeFiles
''' supply the existing entry or the new file. On OK it writes a quoted "source - destination, FF"
''' row into frmFile.listFiles. Closing the form clears that state and shows frmFile again.
''' </summary>
Public Class frmMod

    Private Sub frmMod_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Resets the shared state so the next opening of this form starts in add mode; this also
        ' runs when cmdOK closes the form.
        fullTestoMod = "" : modif = False : testoMod = "" : indice = 0 : nomeFiles = ""
        Me.Hide()
        frmFile.Show()
    End Sub


    Private Sub frmMod_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = listLang.Items(81)
        Label1.Text = listLang.Items(50)
        Label3.Text = listLang.Items(82)
        cmdOK.Text = listLang.Items(83)

        If modif Then
            ' In edit mode, the first three characters of testoMod are the drive prefix and the
            ' rest is the path kept after it.
            lblDrive.Text = Strings.Left(testoMod, 3)
            lblNome.Text = lblDrive.Text & Strings.Right(testoMod, Len(testoMod) - 3)
        Else
            lblNome.Text = lblDrive.Text & GetFileName(nomeFiles)
        End If
    End Sub

    Private Sub cmdC_Click(sender As System.Object, e As System.EventArgs) Handles cmdC.Click
        lblDrive.Text = "C:\"
        ' Only the first three characters of lblNome are replaced, so the folder and file name
        ' stay; for example "E:\Docs\a.txt" becomes "C:\Docs\a.txt".
        lblNome.Text = "C:\" & Strings.Right(lblNome.Text, Len(lblNome.Text) - 3)
    End Sub

    Private Sub cmdE_Click(sender As System.Object, e As System.EventArgs) Handles cmdE.Click
        lblDrive.Text = "E:\"
        lblNome.Text = "E:\" & Strings.Right(lblNome.Text, Len(lblNome.Text) - 3)
    End Sub

    Private Sub cmdP_Click(sender As System.Object, e As System.EventArgs) Handles cmdP.Click
        lblDrive.Text = "!:\"
        lblNome.Text = "!:\" & Strings.Right(lblNome.Text, Len(lblNome.Text) - 3)
    End Sub

    Private Sub txtName_GotFocus(sender As Object, e As System.EventArgs) Handles txtName.GotFocus
        txtName.BackColor = Color.White
    End Sub

    Private Sub txtName_LostFocus(sender As Object, e As System.EventArgs) Handles txtName.LostFocus
        txtName.BackColor = SystemColors.Window
    End Sub

    Private Sub txtName_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtName.TextChanged
        If modif Then
            ' The typed folder goes between the drive and the tail, so drive "C:\" with "Docs" and
            ' file "a.txt" gives "C:\Docs\a.txt".
            If Len(txtName.Text) = 0 Or Strings.Right(txtName.Text, 1) = "\" Then
                lblNome.Text = lblDrive.Text & txtName.Text & Strings.Right(testoMod, Len(testoMod) - 3)
            Else
                ' The folder is joined with "\" only when one is typed that does not end in "\".
                lblNome.Text = lblDrive.Text & txtName.Text & "\" & Strings.Right(testoMod, Len(testoMod) - 3)
            End If
        Else
            If Len(txtName.Text) = 0 Or Strings.Right(txtName.Text, 1) = "\" Then
                lblNome.Text = lblDrive.Text & txtName.Text & GetFileName(nomeFiles)
            Else
                lblNome.Text = lblDrive.Text & txtName.Text & "\" & GetFileName(nomeFiles)
            End If
        End If

        ' Removes a leading backslash; assigning Text raises this handler again, which rebuilds
        ' lblNome from the trimmed folder.
        If Strings.Left(txtName.Text, 1) = "\" Then
            txtName.Text = Strings.Right(txtName.Text, Len(txtName.Text) - 1)
        End If
    End Sub

    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click

        If modif Then
            ' Edit mode overwrites the row at indice, while add mode appends a new row.
            frmFile.listFiles.Items(indice) = Chr(34) & fullTestoMod & Chr(34) & " - " & Chr(34) & lblNome.Text & Chr(34) & ", FF"
            fullTestoMod = "" : modif = False : testoMod = "" : indice = 0
        Else
            frmFile.listFiles.Items.Add(Chr(34) & nomeFiles & Chr(34) & " - " & Chr(34) & lblNome.Text & Chr(34) & ", FF")
            nomeFiles = ""
        End If

        Me.Close()
        frmFile.Show()

    End Sub
End Class
