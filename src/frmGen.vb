''' <summary>
''' Collects package details (name, UID, major/minor/build version, vendor, logo) on a form whose
''' captions come from fixed indexes in listLang. On load, frmMain's NdEditionToolStripMenuItem
''' decides which fields are usable and the default UID, and the language and type lists are filled.
''' cmdLogo fills the logo path, MIME type and destination from one file choice. Button1 checks the
''' fields in a fixed order and, if they pass, hides this form and shows frmFile. Closing the form
''' shows frmMain instead.
''' </summary>
Public Class frmGen

    ''' <summary>
    ''' Button1 only hides this form, so this handler runs on a real close and not when moving on to
    ''' frmFile.
    ''' </summary>
    Private Sub frmGen_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        frmMain.Show()
    End Sub

    Private Sub frmGen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        '//Carico lingua
        Me.Text = listLang.Items(62)
        Label1.Text = listLang.Items(63)
        Label2.Text = listLang.Items(64)
        Label3.Text = listLang.Items(65)
        Label4.Text = listLang.Items(66)
        Label6.Text = listLang.Items(67)
        Label11.Text = listLang.Items(68)
        Label7.Text = listLang.Items(69)
        Label8.Text = listLang.Items(70)
        Label9.Text = listLang.Items(72)
        Label10.Text = listLang.Items(73)
        cmdLogo.Text = listLang.Items(71)
        ' The default name comes from Label2's caption with spaces turned into underscores and
        ' colons removed, so "App Name:" becomes "App_Name".
        txtName.Text = Replace(Replace(listLang.Items(64), " ", "_"), ":", "")
        Button1.Text = listLang.Items(58)

        ' With the 2nd Edition template the vendor and logo fields are disabled and the UID
        ' default is 0x00000000; otherwise they are enabled and it is 0xE0000000.
        If frmMain.NdEditionToolStripMenuItem.Checked = True Then
            '-----------------2nd Edition template
            Label7.Enabled = False
            Label8.Enabled = False
            Label9.Enabled = False
            Label10.Enabled = False
            txtVendor.Enabled = False
            txtLogo.Enabled = False
            txtMime.Enabled = False
            txtDest.Enabled = False
            cmdLogo.Enabled = False
            txtUID.Text = "0x00000000"
        Else
            Label7.Enabled = True
            Label8.Enabled = True
            Label9.Enabled = True
            Label10.Enabled = True
            txtVendor.Enabled = True
            txtLogo.Enabled = True
            txtMime.Enabled = True
            txtDest.Enabled = True
            cmdLogo.Enabled = True
            txtUID.Text = "0xE0000000"
        End If

        'Carico Linguaggi
        cmbLang.Items.Add("EN")
        cmbLang.Items.Add("FR")
        cmbLang.Items.Add("GE")
        cmbLang.Items.Add("SP")
        cmbLang.Items.Add("IT")
        cmbLang.Items.Add("SW")
        cmbLang.Items.Add("DA")
        cmbLang.Items.Add("NO")
        cmbLang.Items.Add("FI")
        cmbLang.Items.Add("AM")
        cmbLang.Items.Add("SF")
        cmbLang.Items.Add("IF")
        cmbLang.Items.Add("CS")
        cmbLang.Items.Add("PL")
        cmbLang.Items.Add("TC")
        cmbLang.Items.Add("ZH")
        cmbLang.Items.Add("TH")
        cmbLang.Items.Add("SG")
        cmbLang.Items.Add("PO")
        cmbLang.Items.Add("TU")
        cmbLang.Items.Add("IC")
        cmbLang.Items.Add("RU")
        cmbLang.Items.Add("HU")
        cmbLang.Items.Add("DU")
        cmbLang.Items.Add("BL")
        cmbLang.Items.Add("AU")
        cmbLang.Items.Add("BF")
        cmbLang.Items.Add("AS")
        cmbLang.Items.Add("NZ")
        cmbLang.Items.Add("SK")
        cmbLang.Items.Add("SL")
        cmbLang.Items.Add("HK")
        cmbLang.Items.Add("JA")
        cmbLang.SelectedIndex = 0

        'Carico Tipo Applicazione
        cmbType.Items.Add(listLang.Items(74))
        cmbType.Items.Add(listLang.Items(75))
        cmbType.SelectedIndex = 0

    End Sub

    Private Sub cmdLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLogo.Click
        ' Only the filter's caption is localized; the extension list is fixed.
        cdLogo.Filter = listLang.Items(76) & " (Bmp, Jpg, Png, Mbm)|*.jpg;*.png;*.bmp;*.mbm"
        cdLogo.ShowDialog()
        ' A cancelled dialog leaves FileName empty because it is cleared after every use, so the
        ' fields keep their earlier values.
        If Len(cdLogo.FileName) <> 0 Then
            txtLogo.Text = cdLogo.FileName
            ' The type comes from the last three characters, lowercased: "Logo.PNG" gives "png"
            ' and image/png. A name such as "logo.jpeg" gives "peg", matches no case and leaves
            ' txtMime unchanged.
            Select Case LCase(Strings.Right(cdLogo.FileName, 3))
                Case "jpg"
                    txtMime.Text = "image/jpeg"
                Case "bmp"
                    txtMime.Text = "image/bmp"
                Case "png"
                    txtMime.Text = "image/png"
                Case "mbm"
                    txtMime.Text = "image/x-mbm"
            End Select
            ' The destination is "!:\" followed by whatever modFunctions.GetFileName returns for
            ' the chosen path.
            txtDest.Text = "!:\" & modFunctions.GetFileName(cdLogo.FileName)
        End If
        ' This clears the dialog's FileName, so the length check above only reacts to the next
        ' selection.
        cdLogo.FileName = ""
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Checks run in order; the first failure shows its message and exits, leaving the form
        ' open with its values.
        If frmMain.NdEditionToolStripMenuItem.Checked = True Then
            '//Template 2nd Edition
            If Len(txtName.Text) = 0 Then
                MsgBox(listLang.Items(77), MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' Only the length is checked, so any ten characters pass, including the defaults
            ' "0x00000000" and "0xE0000000".
            If Not Len(txtUID.Text) = 10 Then
                MsgBox(listLang.Items(78), MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' The version parts are only tested for being non-empty, and all three share message
            ' 79.
            If Len(txtMaj.Text) = 0 Then
                MsgBox(listLang.Items(79), MsgBoxStyle.Critical)
                Exit Sub
            End If
            If Len(txtMin.Text) = 0 Then
                MsgBox(listLang.Items(79), MsgBoxStyle.Critical)
                Exit Sub
            End If
            If Len(txtBuild.Text) = 0 Then
                MsgBox(listLang.Items(79), MsgBoxStyle.Critical)
                Exit Sub
            End If
        Else
            '//Template 3rd Edition
            If Len(txtName.Text) = 0 Then
                MsgBox(listLang.Items(77), MsgBoxStyle.Critical)
                Exit Sub
            End If
            If Not Len(txtUID.Text) = 10 Then
                MsgBox(listLang.Items(78), MsgBoxStyle.Critical)
                Exit Sub
            End If
            If Len(txtMaj.Text) = 0 Then
                MsgBox(listLang.Items(79), MsgBoxStyle.Critical)
                Exit Sub
            End If
            If Len(txtMin.Text) = 0 Then
                MsgBox(listLang.Items(79), MsgBoxStyle.Critical)
                Exit Sub
            End If
            If Len(txtBuild.Text) = 0 Then
                MsgBox(listLang.Items(79), MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' Only the 3rd Edition template requires a vendor; the logo, MIME type and
            ' destination are never checked.
            If Len(txtVendor.Text) = 0 Then
                MsgBox(listLang.Items(80), MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        ' The form is hidden rather than closed, so its field values stay available while frmFile
        ' is shown.
        Me.Hide()
        frmFile.Show()
    End Sub
End Class
