''' <summary>
''' Builds SIS packages through the main form's Create SIS item and checks the built file, the
''' messages shown, the working folder, and the signing form used for 3rd Edition. Pkg writes a
''' package script with one FF line per file, installing each under !:\ by its file name.
''' WorkingFolder gives the folder under the startup path named by nomeF at the moment of the call.
''' </summary>
Public Class SisTests
    ''' <summary>
    ''' For example, Pkg("C:\t\a.txt") gives the language line, the header, and "C:\t\a.txt" -
    ''' "!:\a.txt", FF, each ended by CRLF.
    ''' </summary>
    Private Shared Function Pkg(ParamArray files As String()) As String
        Return "&EN" & vbCrLf & "#{""App""}, (0xE0000000), 1, 0, 0, TYPE=SA" & vbCrLf &
               String.Concat(files.Select(Function(f) """" & f & """ - ""!:\" & Path.GetFileName(f) & """, FF" & vbCrLf))
    End Function

    ''' <summary>
    ''' Computed on each call, since the test reads it again after a build, when the folder may have
    ''' been made anew.
    ''' </summary>
    Private Shared Function WorkingFolder() As String
        Return Application.StartupPath & "\" & nomeF
    End Function

    <Fact>
    Sub CreateSisPackagesEveryFileOrSaysItFailedAndCleansTheWorkingFolder()
        Ui.Run(Sub()
                   Dim folder = NewFolder()
                   Dim a = Path.Combine(folder, "a.txt"), b = Path.Combine(folder, "b.bin"), sis = Path.Combine(folder, "out.sis")
                   File.WriteAllText(a, "first file") : File.WriteAllText(b, "second")
                   ' With 2nd Edition the build needs only the Save dialog and one message box.
                   Forms.frmMain.NdEditionToolStripMenuItem.PerformClick()
                   Forms.frmMain.txtPkg.Text = Pkg(a, b)
                   Dim working = WorkingFolder()
                   Expect("Save", sis)
                   Expect("OK")
                   Forms.frmMain.CreaSISToolStripMenuItem.PerformClick()
                   ' Answered(1) is the success message that follows the Save dialog at index 0.
                   Assert.Equal(Lang(45), Answered(1))
                   Dim built = File.ReadAllText(sis)
                   ' Each destination is listed with its size in bytes: "first file" is 10 and
                   ' "second" is 6. The file ends with both contents in script order.
                   Assert.Contains("!:\a.txt 10", built)
                   Assert.Contains("!:\b.bin 6", built)
                   Assert.EndsWith("first filesecond", built)
                   ' Removed and made anew (under the same name when within the same second).
                   Assert.False(File.Exists(Path.Combine(working, "filename.pkg")))
                   Assert.True(Directory.Exists(WorkingFolder()))
                   Assert.True(Forms.frmMain.Enabled)

                   ' A missing second file makes the build fail and writes no output. The message
                   ' is Answered(3), after the first build's two dialogs (0, 1) and this Save
                   ' dialog (2).
                   Forms.frmMain.txtPkg.Text = Pkg(a, Path.Combine(folder, "missing.txt"))
                   working = WorkingFolder()
                   Expect("Save", Path.Combine(folder, "failed.sis"))
                   Expect("OK")
                   Forms.frmMain.CreaSISToolStripMenuItem.PerformClick()
                   Assert.Equal(Lang(47), Answered(3))
                   Assert.False(File.Exists(Path.Combine(folder, "failed.sis")))
                   Assert.False(File.Exists(Path.Combine(working, "filename.pkg")))

                   ' A working folder that cannot be written to ends in the failure message too.
                   Directory.Delete(WorkingFolder(), True)
                   ' With the working folder deleted, the build fails with the same message,
                   ' Answered(5), and the main form is enabled again afterwards.
                   Forms.frmMain.txtPkg.Text = Pkg(a)
                   Expect("Save", Path.Combine(folder, "lost.sis"))
                   Expect("OK")
                   Forms.frmMain.CreaSISToolStripMenuItem.PerformClick()
                   Assert.Equal(Lang(47), Answered(5))
                   Assert.True(Forms.frmMain.Enabled)
               End Sub)
    End Sub

    <Fact>
    Sub A3rdEditionSisIsSignedWithTheKeyAndPassword()
        Ui.Run(Sub()
                   Dim folder = NewFolder()
                   Dim a = Path.Combine(folder, "a.txt"), sisx = Path.Combine(folder, "signed.sisx")
                   File.WriteAllText(a, "payload")
                   ' openssl writes a pass-phrase-protected key and a self-signed certificate to
                   ' files whose names contain spaces.
                   Dim openssl = Process.Start(New ProcessStartInfo("openssl", "req -x509 -newkey rsa:2048 -keyout ""my key.key"" -out ""my cert.cer"" -subj /CN=Test -days 1 -passout pass:secret") With {.WorkingDirectory = folder, .UseShellExecute = False, .RedirectStandardError = True})
                   ' Reading stderr to the end before waiting keeps openssl from blocking on a
                   ' full pipe.
                   openssl.StandardError.ReadToEnd() : openssl.WaitForExit()
                   Forms.frmMain.RdEditionToolStripMenuItem.PerformClick()
                   Forms.frmMain.txtPkg.Text = Pkg(a)
                   Expect("Save", Path.Combine(folder, "out.sis"))
                   Expect("OK")
                   ' The three answers are the Save dialog, the success message's OK, and Yes to
                   ' the question at Answered(2), after which frmSign is shown.
                   Expect("Yes")
                   Forms.frmMain.CreaSISToolStripMenuItem.PerformClick()
                   Assert.Equal(Lang(49), Answered(2))
                   Dim sign = Forms.frmSign
                   Assert.True(sign.Visible)
                   sign.txtSISx.Text = sisx
                   sign.txtKey.Text = Path.Combine(folder, "my key.key")
                   sign.txtCer.Text = Path.Combine(folder, "my cert.cer")
                   sign.txtPass.Text = "wrong"
                   ' The test lets the forms run until cmdOK is enabled before clicking it.
                   Assert.True(WaitFor(Function() sign.cmdOK.Enabled))
                   Expect("OK")
                   ' A wrong pass phrase shows Lang(100), writes no .sisx, and leaves the sign
                   ' form open and enabled for another try.
                   sign.cmdOK.PerformClick()
                   Assert.Equal(Lang(100), Answered.Last())
                   Assert.False(File.Exists(sisx))
                   Assert.True(sign.Visible And sign.Enabled)

                   sign.txtPass.Text = "secret"
                   Expect("OK")
                   sign.cmdOK.PerformClick()
                   Assert.Equal(Lang(99), Answered.Last())
                   ' The signed file starts with the unsigned .sis followed by the certificate
                   ' text.
                   Assert.StartsWith(File.ReadAllText(Path.Combine(folder, "out.sis")) & File.ReadAllText(Path.Combine(folder, "my cert.cer")), File.ReadAllText(sisx))
                   Assert.True(Forms.frmMain.Visible)
                   ' The chosen edition stays on the shared frmMain across tests, so it is set
                   ' back to 2nd here.
                   Forms.frmMain.NdEditionToolStripMenuItem.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Sub ExitRemovesTheWorkingFolder()
        Ui.Run(Sub()
                   Dim working = WorkingFolder()
                   Assert.True(Directory.Exists(working))
                   Forms.frmMain.EsciToolStripMenuItem.PerformClick()
                   ' Removal is waited for with the message loop running, for at most 30 seconds.
                   Assert.True(WaitFor(Function() Not Directory.Exists(working)))
               End Sub)
    End Sub
End Class
