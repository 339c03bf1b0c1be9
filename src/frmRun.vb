''' <summary>
''' Collects the programs to run when a package is installed or removed, then assembles the whole
''' package script. Each added entry is a finished script line stored as a row's text in listRun,
''' built from the source path, the target path shown in lblNome and the chosen run options. cmdAva
''' reads settings from frmGen, frmFile, frmPop and frmMain and joins them with listRun's rows in a
''' fixed order. It then writes the result to frmMain.txtPkg and closes this form, whose FormClosed
''' handler shows frmMain again. The lblDrive, txtName and txtRun handlers each rebuild the lblNome
''' target path.
''' </summary>
Public Class frmRun

    Private Sub frmRun_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs on every close, including the one at the end of cmdAva. cmdInd only hides the form,
        ' so it does not reach this handler.
        frmMain.Show()
    End Sub

    Private Sub frmRun_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions are read from listLang by fixed index, so that list must hold at least as many
        ' entries as the highest index used here.
        Me.Text = listLang.Items(102)
        Label1.Text = listLang.Items(88)
        Label2.Text = listLang.Items(52)
        Label3.Text = listLang.Items(50) & ":"
        Label4.Text = listLang.Items(82)
        Label5.Text = listLang.Items(89)
        Label11.Text = listLang.Items(68)
        cmdScegli.Text = listLang.Items(103)
        cmdAdd.Text = listLang.Items(90)
        cmdDel.Text = listLang.Items(91)
        cmdInd.Text = listLang.Items(57)
        cmdAva.Text = listLang.Items(92)

        ' cmdAdd and cmbType_SelectedIndexChanged depend on this order: index 0, 1 and 2 map to
        ' RI, RR and RB. Setting SelectedIndex fires SelectedIndexChanged, which fills cmbPar.
        cmbType.Items.Add("RUNINSTALL")
        cmbType.Items.Add("RUNREMOVE")
        cmbType.Items.Add("RUNBOTH")
        cmbType.SelectedIndex = 0

        listRun.Columns.Add(listLang.Items(52), listRun.Width)
    End Sub

    Private Sub cmdScegli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdScegli.Click
        cdRun.Filter = listLang.Items(59) & " (*.*)|*.*"
        cdRun.ShowDialog()

        ' A cancelled dialog leaves FileName empty and txtRun unchanged. Clearing FileName after a
        ' pick stops a later cancel from returning the old path.
        If Len(cdRun.FileName) = 0 Then
        Else
            txtRun.Text = cdRun.FileName
            cdRun.FileName = ""
        End If
    End Sub

    Private Sub txtRun_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRun.TextChanged
        ' A new source file resets the folder, so the target becomes the drive plus the result of
        ' GetFileName.
        txtName.Text = ""
        lblNome.Text = lblDrive.Text & GetFileName(txtRun.Text)
    End Sub

    Private Sub cmdC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdC.Click
        lblDrive.Text = "C:\"
        ' Replaces only the first three characters, the drive prefix: "E:\apps\a.exe" becomes
        ' "C:\apps\a.exe". Labels shorter than three characters are left unchanged.
        If Len(lblNome.Text) >= 3 Then lblNome.Text = "C:\" & Strings.Right(lblNome.Text, Len(lblNome.Text) - 3)
    End Sub

    Private Sub cmdE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdE.Click
        lblDrive.Text = "E:\"
        If Len(lblNome.Text) >= 3 Then lblNome.Text = "E:\" & Strings.Right(lblNome.Text, Len(lblNome.Text) - 3)
    End Sub

    Private Sub cmdP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdP.Click
        lblDrive.Text = "!:\"
        If Len(lblNome.Text) >= 3 Then lblNome.Text = "!:\" & Strings.Right(lblNome.Text, Len(lblNome.Text) - 3)
    End Sub

    Private Sub txtName_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.GotFocus
        txtName.BackColor = Color.White
    End Sub

    Private Sub txtName_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.LostFocus
        txtName.BackColor = Color.FromKnownColor(KnownColor.Window)
    End Sub

    Private Sub txtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
        ' With an empty folder no separator is added; otherwise drive "C:\", folder "apps" and
        ' file "a.exe" give "C:\apps\a.exe".
        If Len(txtName.Text) = 0 Then
            lblNome.Text = lblDrive.Text & txtName.Text & GetFileName(txtRun.Text)
        Else
            lblNome.Text = lblDrive.Text & txtName.Text & "\" & GetFileName(txtRun.Text)
        End If

        ' Assigning Text fires this handler again, which rebuilds lblNome from the trimmed text,
        ' so "\apps" ends as "C:\apps\a.exe". Each pass removes one leading backslash.
        If Strings.Left(txtName.Text, 1) = "\" Then txtName.Text = Strings.Right(txtName.Text, Len(txtName.Text) - 1)
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Dim tipo As String = ""
        Dim par As String = ""

        If cmbType.SelectedIndex = 0 Then
            tipo = "RI"
        ElseIf cmbType.SelectedIndex = 1 Then
            tipo = "RR"
        ElseIf cmbType.SelectedIndex = 2 Then
            tipo = "RB"
        End If

        ' "NULL" means no option, so nothing is appended; any other choice is added after a comma.
        If cmbPar.SelectedItem = "NULL" Then
            par = ""
        Else
            par = ", " & cmbPar.SelectedItem
        End If

        ' Source "C:\a.exe", target "!:\a.exe", RUNINSTALL and RUNWAITEND give the row "C:\a.exe"
        ' - "!:\a.exe", FR, RI, RUNWAITEND with both paths quoted. cmdAva copies this text as is,
        ' and duplicates are not checked.
        listRun.Items.Add(Chr(34) & txtRun.Text & Chr(34) & " - " & Chr(34) & lblNome.Text & Chr(34) & ", FR, " & tipo & par)
        listRun.Columns.Item(0).AutoResize(ColumnHeaderAutoResizeStyle.ColumnContent)
    End Sub

    Private Sub cmdDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDel.Click
        ' When no row is selected, SelectedItems.Item(0) raises an error that is ignored, so
        ' nothing is removed. Only the first selected row is ever removed.
        On Error Resume Next
        listRun.Items.Remove(listRun.SelectedItems.Item(0))
        listRun.Columns.Item(0).AutoResize(ColumnHeaderAutoResizeStyle.ColumnContent)
    End Sub

    Private Sub tmr_cmd_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_cmd.Tick
        ' The timer polls the button states on each tick; cmdAdd needs a source path because every
        ' row is built from txtRun.
        If listRun.Items.Count > 0 Then
            cmdDel.Enabled = True
        Else
            cmdDel.Enabled = False
        End If

        If Len(txtRun.Text) <> 0 Then
            cmdAdd.Enabled = True
        Else
            cmdAdd.Enabled = False
        End If
    End Sub

    Private Sub cmdAva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAva.Click
        ' A runtime error skips only the statement that raised it, so the script is still written
        ' without that part.
        On Error Resume Next
        Dim tmpText As String = ""
        Dim typeApp As String = ""
        Dim secondEdition As Boolean

        ' The edition chosen in the main menu decides the header type, the dependency lines and
        ' whether vendor lines are added.
        If frmMain.NdEditionToolStripMenuItem.Checked = True Then
            secondEdition = True
        Else
            secondEdition = False
        End If


        If frmGen.cmbType.SelectedIndex = 0 Then
            typeApp = "TYPE=SA"
        ElseIf frmGen.cmbType.SelectedIndex = 1 Then
            If secondEdition = True Then
                typeApp = "IUNICODE, TYPE=SISCONFIG"
            Else
                typeApp = "IU, TYPE=SP"
            End If
        End If

        ' Output order is language, header, dependencies, vendor and logo, files, frmPop rows,
        ' then run rows.
        tmpText = "&" & frmGen.cmbLang.SelectedItem

        tmpText &= vbNewLine

        ' Name "App", UID 0x1, version 1, 0, 0 and type index 0 give #{"App"}, (0x1), 1, 0, 0,
        ' TYPE=SA.
        tmpText &= "#{" & Chr(34) & frmGen.txtName.Text & Chr(34) & "}, (" & frmGen.txtUID.Text & "), " & frmGen.txtMaj.Text & ", " & frmGen.txtMin.Text & ", " & frmGen.txtBuild.Text & ", " & typeApp

        If secondEdition = True Then
            tmpText &= vbNewLine
            tmpText &= "(0x101F6F88), 0, 0, 0, {" & Chr(34) & "Series60ProductID" & Chr(34) & "}"
        Else
            tmpText &= vbNewLine
            tmpText &= "[0x101F7961], 0, 0, 0, {" & Chr(34) & "Series60v3.0" & Chr(34) & "}"
        End If


        ' Only frmGen type index 1 adds skin dependencies: one line for the second edition and two
        ' otherwise.
        If frmGen.cmbType.SelectedIndex = 1 Then
            If secondEdition = True Then
                tmpText &= vbNewLine
                tmpText &= "(0x101F8582), 0, 0, 0, {" & Chr(34) & "Series60SkinsSupport" & Chr(34) & "}"
            Else
                tmpText &= vbNewLine
                tmpText &= "[0xA00000EB], 0, 0, 0, {" & Chr(34) & "Series60SkinsSupport" & Chr(34) & "}"
                tmpText &= vbNewLine
                tmpText &= "[0x10207113], 0, 0, 0, {" & Chr(34) & "Series60ScalableSkinsSupport" & Chr(34) & "}"
            End If
        End If

        tmpText &= vbNewLine

        ' Vendor and logo lines are written only for 3rd Edition.
        If secondEdition = True Then
        Else
            tmpText &= ":" & Chr(34) & frmGen.txtVendor.Text & Chr(34)
            tmpText &= vbNewLine
            tmpText &= "%{" & Chr(34) & frmGen.txtVendor.Text & Chr(34) & "}"
            tmpText &= vbNewLine

            ' The logo line appears only when a logo path is set; the MIME type and destination
            ' are then written even if empty.
            If Len(frmGen.txtLogo.Text) <> 0 Then
                tmpText &= "=" & Chr(34) & frmGen.txtLogo.Text & Chr(34) & ", " & Chr(34) & frmGen.txtMime.Text & Chr(34) & ", " & Chr(34) & frmGen.txtDest.Text & Chr(34)
                tmpText &= vbNewLine
            End If
        End If

        tmpText &= vbNewLine

        For i As Integer = 0 To frmFile.listFiles.Items.Count - 1
            tmpText &= frmFile.listFiles.Items.Item(i)
            tmpText &= vbNewLine
        Next

        ' The frmPop and run sections are preceded by a blank line only when they have rows.
        If frmPop.listPop.Items.Count > 0 Then
            tmpText &= vbNewLine
            For i As Integer = 0 To frmPop.listPop.Items.Count - 1
                tmpText &= frmPop.listPop.Items.Item(i).Text
                tmpText &= vbNewLine
            Next
        End If

        If listRun.Items.Count > 0 Then
            tmpText &= vbNewLine
            For i As Integer = 0 To listRun.Items.Count - 1
                tmpText &= listRun.Items.Item(i).Text
                tmpText &= vbNewLine
            Next
        End If

        ' Clears listPKG and replaces the whole of txtPkg, so any earlier script in the main form
        ' is lost.
        frmMain.listPKG.Items.Clear()
        frmMain.txtPkg.Text = ""
        frmMain.txtPkg.Text = tmpText

        chiudiForm()
        ' Closing fires frmRun_FormClosed, which shows frmMain again.
        Me.Close()
    End Sub

    Private Sub cmbType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbType.SelectedIndexChanged
        ' Install runs allow no option, RUNSENDEND or RUNWAITEND; remove and both allow only
        ' RUNWAITEND. Refilling the list resets any earlier choice.
        If cmbType.SelectedIndex = 0 Then
            cmbPar.Items.Clear()
            cmbPar.Items.Add("NULL")
            cmbPar.Items.Add("RUNSENDEND")
            cmbPar.Items.Add("RUNWAITEND")
            cmbPar.SelectedIndex = 0
        ElseIf cmbType.SelectedIndex = 1 Then
            cmbPar.Items.Clear()
            cmbPar.Items.Add("RUNWAITEND")
            cmbPar.SelectedIndex = 0
        ElseIf cmbType.SelectedIndex = 2 Then
            cmbPar.Items.Clear()
            cmbPar.Items.Add("RUNWAITEND")
            cmbPar.SelectedIndex = 0
        End If
    End Sub

    Private Sub cmdInd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInd.Click
        ' The form is hidden, not closed, so listRun keeps its rows and FormClosed does not run.
        Me.Hide()
        frmPop.Show()
    End Sub
End Class
