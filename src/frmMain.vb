' Main window for editing package text. A .pkg file opened from the menu or the first command-line
' argument fills txtPkg, which can be saved or shown in the listPKG view. Building writes that
' text, a makesis.exe taken from resources and a batch file into the folder
' Application.StartupPath\nomeF, then polls for the batch's marker file and copies the resulting
' .sis. The nomeF folder is shared state: Load runs CreaFolder, a finished build runs Pulitura
' then CreaFolder, and closing the form removes the folder through a batch running RMDIR.
Imports System.IO

Public Class frmMain

    Private Sub ApriPKGToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApriPKGToolStripMenuItem.Click
        cdPKG.ShowDialog()

        If Len(cdPKG.FileName) = 0 Then Exit Sub    'utente ha premuto sul pulsante Annulla

        ' Only the last three characters are compared, lowercased, so "a.PKG" passes, and so would
        ' a name ending in "xpkg" with no dot.
        If Not LCase(Microsoft.VisualBasic.Right(cdPKG.FileName, 3)) = "pkg" Then
            'il file scelto non è un pkg

            MsgBox(listLang.Items(39), MsgBoxStyle.Critical)
            Exit Sub

        Else
            ' Setting Text to a different value raises TextChanged, which calls Colora too, so
            ' Colora then runs twice for one open.
            txtPkg.Text = File.ReadAllText(cdPKG.FileName)
            Colora(txtPkg.Text, listPKG)
            cdPKG.FileName = ""

        End If

    End Sub

    Private Sub NdEditionToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NdEditionToolStripMenuItem.Click
        ' The two edition items act as an exclusive pair; CreaSIS reads only NdEdition's check to
        ' pick the makesis resource.
        RdEditionToolStripMenuItem.Checked = False
        NdEditionToolStripMenuItem.Checked = True
        Me.Text = "Easy SIS Creator 3 [" & listLang.Items(9) & "]"
    End Sub

    Private Sub RdEditionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdEditionToolStripMenuItem.Click
        NdEditionToolStripMenuItem.Checked = False
        RdEditionToolStripMenuItem.Checked = True
        Me.Text = "Easy SIS Creator 3 [" & listLang.Items(10) & "]"
    End Sub


    Private Sub InformazioniToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InformazioniToolStripMenuItem.Click
        MsgBox("Easy SIS Creator 3" & vbNewLine & vbNewLine & listLang.Items(14) & " RenraRio", MsgBoxStyle.Information)
    End Sub


    ''' <summary>
    ''' The box turns white while focused and goes back to ControlLight on LostFocus.
    ''' </summary>
    Private Sub txtPkg_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPkg.GotFocus
        txtPkg.BackColor = Color.White
    End Sub

    Private Sub txtPkg_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPkg.LostFocus
        txtPkg.BackColor = Color.FromKnownColor(KnownColor.ControlLight)
    End Sub

    ''' <summary>
    ''' Runs on every keystroke and every assignment to Text, so Save and Create SIS are enabled
    ''' exactly when there is text to write.
    ''' </summary>
    Private Sub txtPkg_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPkg.TextChanged
        Colora(txtPkg.Text, listPKG)

        If Len(txtPkg.Text) <> 0 Then
            SalvaPKGToolStripMenuItem.Enabled = True
            CreaSISToolStripMenuItem.Enabled = True
        Else
            SalvaPKGToolStripMenuItem.Enabled = False
            ' With no columns left, ResizeEnd's Columns(0) fails and On Error Resume Next there
            ' skips it.
            listPKG.Columns.Clear()
            CreaSISToolStripMenuItem.Enabled = False
        End If
    End Sub

    Private Sub SitoWebToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SitoWebToolStripMenuItem.Click
        ' The address goes through cmd's start command, which opens it with the system's default
        ' handler.
        Process.Start("cmd", "/c start http://www.renrario.org")
    End Sub

    ''' <summary>
    ''' Read and edit modes are exclusive: exactly one of txtPkg and listPKG is visible after either
    ''' click.
    ''' </summary>
    Private Sub ModalitàLetturaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModalitàLetturaToolStripMenuItem.Click
        ModalitàLetturaToolStripMenuItem.Checked = True
        ModalitàModificaToolStripMenuItem.Checked = False
        txtPkg.Visible = False
        listPKG.Visible = True
    End Sub

    Private Sub ModalitàModificaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModalitàModificaToolStripMenuItem.Click
        ModalitàLetturaToolStripMenuItem.Checked = False
        ModalitàModificaToolStripMenuItem.Checked = True
        txtPkg.Visible = True
        listPKG.Visible = False
    End Sub

    Private Sub WizardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WizardToolStripMenuItem.Click
        ' The form is hidden, not closed, so FormClosed and its folder removal do not run while
        ' frmGen is open.
        Me.Hide()

        frmGen.Show()

    End Sub

    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Any failure, such as the folder already being gone, is skipped and the form still
        ' closes.
        On Error Resume Next

        Dim cmd As New Process

        'elimina tutti i file nella directory creata
        File.WriteAllText(Application.StartupPath & "\" & nomeF & "\" & "delete.bat", "cd " & Chr(34) & Application.StartupPath & "\" & Chr(34) & vbNewLine & _
                                                                                      "RMDIR /S /Q " & nomeF)
        ' The batch sits inside the folder it removes; it changes to the startup path first so
        ' RMDIR can take the folder by its relative name, and the working directory below lets
        ' "delete.bat" be found.
        cmd.StartInfo.FileName = "cmd"
        cmd.StartInfo.Arguments = "/c delete.bat"
        cmd.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        cmd.StartInfo.UseShellExecute = True
        cmd.StartInfo.WorkingDirectory = Application.StartupPath & "\" & nomeF
        ' The process is not waited on, so closing does not block on the deletion.
        cmd.Start()

    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        ' CreaFolder runs before the default.ini check, so even the first-run path creates the
        ' folder that closing later removes.
        CreaFolder()

        If Not File.Exists(Application.StartupPath & "\default.ini") Then
            frmLingua.ShowDialog() : Me.Hide()
            ' The dialog closes this form; Mono ignores a Close while the form loads, so it is shown first.
            Me.Show() : Me.Close() : Exit Sub
        End If

        ' Reached only when default.ini exists.
        linguaggio()

        'leggi eventuale file in apertura da riga di comando
        If My.Application.CommandLineArgs.Count <> 0 Then
            ' Only the first argument is used, with the same three-character extension rule as the
            ' Open menu.
            If Len(My.Application.CommandLineArgs(0)) <> 0 Then
                If Not LCase(Microsoft.VisualBasic.Right(My.Application.CommandLineArgs(0), 3)) = "pkg" Then 'il file scelto non è un pkg

                    MsgBox(listLang.Items(39), MsgBoxStyle.Critical)
                    Exit Sub

                Else
                    txtPkg.Text = File.ReadAllText(My.Application.CommandLineArgs(0))
                    Colora(txtPkg.Text, listPKG) 'colora il testo

                End If
            End If

        End If
    End Sub

    Private Sub SalvaPKGToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalvaPKGToolStripMenuItem.Click
        ' Blanking FileName first makes a cancel give an empty name, checked just below.
        svPKG.Filter = "PKG File|*.pkg"
        svPKG.FileName = ""
        svPKG.ShowDialog()

        If Len(svPKG.FileName) = 0 Then Exit Sub    'utente ha premuto sul pulsante Annulla

        'scrivi pkg
        File.WriteAllText(svPKG.FileName, txtPkg.Text)

        MsgBox(listLang.Items(40), MsgBoxStyle.Information)
    End Sub

    Private Sub EsciToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EsciToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub frmMain_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        On Error Resume Next

        ' Sizes the first column to its content after a resize.
        listPKG.Columns(0).AutoResize(ColumnHeaderAutoResizeStyle.ColumnContent)

    End Sub

    Private Sub CreaSISToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreaSISToolStripMenuItem.Click
        ' Errors in any step are skipped, so a failed write still reaches the wait loop, which
        ' then ends when cmd exits.
        On Error Resume Next

        Dim termineCmd As Boolean
        Dim secondEdition As Boolean
        Dim cmd As New Process

        cdCrea.Filter = "SIS File|*.sis"
        cdCrea.FileName = ""
        cdCrea.ShowDialog()

        If Len(cdCrea.FileName) = 0 Then Exit Sub    'utente ha premuto sul pulsante Annulla

        'verifica quale versione usare
        If NdEditionToolStripMenuItem.Checked = True Then secondEdition = True Else secondEdition = False

        ' Form and menu stay disabled while the loop below pumps messages, so no edit or second
        ' build can start mid-build.
        Me.Enabled = False : StripMenu.Enabled = False

        lblNotify.Text = listLang.Items(41)

        'scrivi pkg
        lblNotify.Text = listLang.Items(42)

        'esecuzione creazione
        lblNotify.Text = listLang.Items(43)
        ' The fixed name filename.pkg matches what create.bat passes to makesis.
        File.WriteAllText(Application.StartupPath & "\" & nomeF & "\" & "filename.pkg", txtPkg.Text)
        ' Either resource is written as makesis.exe, so the batch text is the same for both
        ' editions.
        If secondEdition = True Then
            File.WriteAllBytes(Application.StartupPath & "\" & nomeF & "\makesis.exe", My.Resources.makesis2)
        Else
            File.WriteAllBytes(Application.StartupPath & "\" & nomeF & "\makesis.exe", My.Resources.makesis42)
        End If
        lblNotify.Text = listLang.Items(44)

        ' The batch changes into the folder, runs makesis, then writes finito.txt, the marker the
        ' loop polls for.
        File.WriteAllText(Application.StartupPath & "\" & nomeF & "\" & "create.bat", "cd " & Chr(34) & Application.StartupPath & "\" & nomeF & "\" & Chr(34) & vbNewLine & _
                                                                                            "makesis filename.pkg filename.sis" & vbNewLine & "echo done > finito.txt")
        cmd.StartInfo.FileName = "cmd"
        cmd.StartInfo.Arguments = "/c create.bat"
        cmd.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        cmd.StartInfo.UseShellExecute = True
        cmd.StartInfo.WorkingDirectory = Application.StartupPath & "\" & nomeF
        cmd.Start()

        ' Waits until create.bat writes finito.txt. The batch writes it after makesis returns,
        ' whether or not the build worked, and DoEvents keeps the window painting meanwhile. A
        ' batch that could not be written or run ends the wait when cmd ends.
        Do Until termineCmd = True
            If File.Exists(Application.StartupPath & "\" & nomeF & "\" & "finito.txt") Or cmd.HasExited Then
                termineCmd = True
                Exit Do
            End If

            Application.DoEvents()
        Loop

        'copia il sis
        If File.Exists(Application.StartupPath & "\" & nomeF & "\" & "filename.sis") Then
            FileCopy(Application.StartupPath & "\" & nomeF & "\" & "filename.sis", cdCrea.FileName)
            MsgBox(listLang.Items(45), MsgBoxStyle.Exclamation)
            lblNotify.Text = listLang.Items(46)
        Else
            MsgBox(listLang.Items(47), MsgBoxStyle.Critical)
            lblNotify.Text = listLang.Items(48)
            ' A failed build skips the signing question and goes straight to cleanup.
            GoTo salta
        End If

        'vai a firma sis
        If secondEdition = False Then
            ' Signing is offered only for the non-second-edition build; answering Yes hides this
            ' form, shows frmSign and returns before Pulitura and CreaFolder run.
            If MsgBox(listLang.Items(49), MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                Me.Hide()
                frmSign.Show()
                Exit Sub
            End If
        Else : GoTo salta
        End If

salta:
        ' Every other path, whether failure, second edition or a No answer, runs Pulitura and then
        ' CreaFolder in that order.
        Pulitura()

        CreaFolder()

    End Sub


    Private Sub frmMain_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' Fires each time the form becomes visible, including its first showing, and not when it
        ' is hidden.
        If Visible Then
            chiudiForm()
        End If
    End Sub
End Class
