''' <summary>
''' Adds, for each path in frmFile.List1, an entry to frmFile.listFiles that pairs the path with the
''' same path under the drive prefix chosen here. Closing the form clears List1 and shows frmFile
''' again, so addFold must read List1 before it calls Me.Close.
''' </summary>
Public Class frmDrive

    Private Sub frmDrive_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        frmFile.List1.Items.Clear()

        Me.Hide()

        frmFile.Show()

    End Sub

    Private Sub cmdC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdC.Click

        addFold("C:")

    End Sub

    Private Sub cmdE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdE.Click

        addFold("E:")

    End Sub

    Private Sub cmdP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdP.Click

        addFold("!:")

    End Sub

    'Add Folders
    Private Sub addFold(ByVal Lettera As String)

        Me.Enabled = False

        For i = 0 To frmFile.List1.Items.Count - 1

            ' The entry reads "path" - "prefix plus NoFullPath result", FF, with the path measured
            ' against cdFolder.SelectedPath.
            frmFile.listFiles.Items.Add(Chr(34) & frmFile.List1.Items(i) & Chr(34) & " - " & Chr(34) & Lettera & NoFullPath(frmFile.List1.Items(i), frmFile.cdFolder.SelectedPath) & Chr(34) & ", FF")

        Next i

        Me.Enabled = True

        ' The selected folder is reset only after every item has used it.
        frmFile.cdFolder.SelectedPath = ""

        Me.Close()

    End Sub

    Private Sub frmDrive_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The form's title and label take their text from item 50 of listLang.
        Me.Text = listLang.Items.Item(50)
        Me.Label1.Text = listLang.Items.Item(50) & ":"

    End Sub

End Class
