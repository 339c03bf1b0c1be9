' Signs a package with signsis. The form collects an output .sisx path, a key, a certificate and
' an optional password. OK extracts signsis.exe and writes a batch file into the nomeF folder
' under the startup path, runs the batch hidden and polls for done.txt. Once done.txt appears,
' filename.sisx decides success, and the signed file is copied to the chosen path. A timer keeps
' OK disabled until the three paths are filled, and closing the form calls Pulitura and CreaFolder
' and shows frmMain again.
Imports System.IO

Public Class frmSign
    Private Sub cmdSISx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSISx.Click
        cdSave.Filter = "SISx File|*.sisx"
        cdSave.ShowDialog()
        If Len(cdSave.FileName) <> 0 Then
            txtSISx.Text = cdSave.FileName
            ' FileName is cleared after each accepted pick, so a later cancelled dialog returns an
            ' empty name and the text box keeps its earlier value.
            cdSave.FileName = ""
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim pr As New Process

        ' The form stays disabled while signing runs, and is enabled again on both the failure and
        ' the success path.
        Me.Enabled = False

        ' The signing tool is written from resources on every press of OK, replacing any earlier
        ' copy.
        File.WriteAllBytes(Application.StartupPath & "\" & nomeF & "\signsis.exe", My.Resources.signsis)

        'la firma del file
        If Len(txtPass.Text) = 0 Then
            ' Only bare file names are passed, quoted, because the key and certificate are copied
            ' into this folder below, and the batch changes to it first.
            File.WriteAllText(Application.StartupPath & "\" & nomeF & "\firma.bat", "cd """ & Application.StartupPath & "\" & nomeF & """" & vbCrLf & "signsis filename.sis filename.sisx """ & GetFileName(txtCer.Text) & """ """ & GetFileName(txtKey.Text) & """" & vbCrLf & "echo finito > done.txt")
        Else
            ' The password travels in an environment variable that the cmd child inherits at
            ' Start, not in the batch text. Delayed expansion makes !SIGNSIS_PASS! resolve only
            ' when the signsis line runs.
            Environment.SetEnvironmentVariable("SIGNSIS_PASS", txtPass.Text)
            File.WriteAllText(Application.StartupPath & "\" & nomeF & "\firma.bat", "cd """ & Application.StartupPath & "\" & nomeF & """" & vbCrLf & "setlocal EnableDelayedExpansion" & vbCrLf & "signsis filename.sis filename.sisx """ & GetFileName(txtCer.Text) & """ """ & GetFileName(txtKey.Text) & """ ""!SIGNSIS_PASS!""" & vbCrLf & "echo finito > done.txt")
        End If

        ' signsis is given only bare file names, so the key and certificate must sit beside it in
        ' the working folder.
        FileCopy(txtKey.Text, Application.StartupPath & "\" & nomeF & "\" & GetFileName(txtKey.Text))
        FileCopy(txtCer.Text, Application.StartupPath & "\" & nomeF & "\" & GetFileName(txtCer.Text))

        ' A retry after a failure finds the last run's done.txt, so it goes first.
        File.Delete(Application.StartupPath & "\" & nomeF & "\done.txt")
        pr.StartInfo.FileName = "cmd"
        pr.StartInfo.Arguments = "/c firma.bat"
        pr.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        pr.StartInfo.UseShellExecute = True
        pr.StartInfo.WorkingDirectory = Application.StartupPath & "\" & nomeF

        pr.Start()
        ' Cleared right after Start, because the child process already holds its own copy of the
        ' environment.
        Environment.SetEnvironmentVariable("SIGNSIS_PASS", Nothing)

        'aspetta firma
        Do
            ' The batch writes done.txt after signsis whatever signsis returned, so this loop also
            ' ends when signing failed. DoEvents keeps the UI message loop running during the
            ' wait.
            If File.Exists(Application.StartupPath & "\" & nomeF & "\done.txt") Then Exit Do
            Application.DoEvents()
        Loop

        'controllo se la firma esiste o meno
        If File.Exists(Application.StartupPath & "\" & nomeF & "\filename.sisx") Then
            'OK
            FileCopy(Application.StartupPath & "\" & nomeF & "\filename.sisx", txtSISx.Text)
            MsgBox(listLang.Items(99), vbInformation)
        Else
            ' On failure the working folder is left as it is and the form is enabled again, so the
            ' user can change the inputs and press OK again.
            MsgBox(listLang.Items(100), vbCritical)
            Me.Enabled = True
            Exit Sub
        End If
        ' Me.Close raises FormClosed, which runs Pulitura again, then CreaFolder, and shows
        ' frmMain a second time.
        Pulitura()
        Me.Enabled = True
        Me.Close()
        frmMain.Show()
    End Sub

    Private Sub cmdKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKey.Click
        cdOpen.Filter = "KEY File|*.key"
        cdOpen.ShowDialog()
        If Len(cdOpen.FileName) <> 0 Then
            txtKey.Text = cdOpen.FileName
            cdOpen.FileName = ""
        End If
    End Sub

    Private Sub cmdCer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCer.Click
        cdOpen.Filter = "CER File|*.cer"
        cdOpen.ShowDialog()
        If Len(cdOpen.FileName) <> 0 Then
            txtCer.Text = cdOpen.FileName
            cdOpen.FileName = ""
        End If
    End Sub

    Private Sub frmSign_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Any error during cleanup is skipped, so a failed file operation does not stop the form
        ' from closing.
        On Error Resume Next
        Pulitura()
        CreaFolder()
        frmMain.Show()
    End Sub

    Private Sub txtPass_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPass.GotFocus
        ' The password box turns white while it has focus and goes back to the system window
        ' colour when focus leaves.
        txtPass.BackColor = Color.White
    End Sub

    Private Sub txtPass_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPass.LostFocus
        txtPass.BackColor = Color.FromKnownColor(KnownColor.Window)
    End Sub

    Private Sub frmSign_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions come from listLang entries 93 to 98, and the same list supplies result messages
        ' 99 and 100.
        Me.Text = listLang.Items(98)
        Label2.Text = listLang.Items(93)
        Label3.Text = listLang.Items(96)
        Label4.Text = listLang.Items(95)
        Label5.Text = listLang.Items(94)
        cmdOK.Text = listLang.Items(97)
    End Sub

    Private Sub tmr_sign_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_sign.Tick
        ' The password is optional, so only the three paths decide whether OK is enabled. The
        ' check runs again on every timer tick.
        If Len(txtSISx.Text) = 0 Or Len(txtKey.Text) = 0 Or Len(txtCer.Text) = 0 Then
            cmdOK.Enabled = False
        Else
            cmdOK.Enabled = True
        End If
    End Sub
End Class
