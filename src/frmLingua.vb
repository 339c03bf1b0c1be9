''' <summary>
''' Makes the chosen language's ini file the application's default.ini, deletes the other language
''' file, then starts a new copy of the executable and closes both forms. Closing this form by any
''' route also closes frmMain.
''' </summary>
Public Class frmLingua

    Private Sub frmLingua_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        frmMain.Close()
        Me.Close()
    End Sub

    Private Sub frmLingua_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmbLang.Items.Add("Italiano")
        cmbLang.Items.Add("English")
        ' Index 0 is Italiano, and cmdOK_Click treats index 0 as Italian and anything else as
        ' English.
        cmbLang.SelectedIndex = 0
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim t As New Process

        'Change language with ini file.
        If cmbLang.SelectedIndex = 0 Then
            ' File.Move throws if default.ini already exists or the source ini is missing, so the
            ' delete below is skipped.
            IO.File.Move(Application.StartupPath & "\ita.ini", Application.StartupPath & "\default.ini")

            IO.File.Delete(Application.StartupPath & "\eng.ini")
        Else
            IO.File.Move(Application.StartupPath & "\eng.ini", Application.StartupPath & "\default.ini")

            IO.File.Delete(Application.StartupPath & "\ita.ini")
        End If

        'Restart the application:
        t.StartInfo.FileName = Application.ExecutablePath
        t.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        t.StartInfo.UseShellExecute = True
        t.StartInfo.WorkingDirectory = Application.StartupPath

        ' The new instance is started before frmMain and this form close, so it loads with the new
        ' default.ini.
        t.Start()

        'Close this.
        frmMain.Close()
        Me.Close()
    End Sub
End Class
