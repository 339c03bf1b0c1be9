
''' <summary>
''' Switches the program between its Italian and English language files and checks that the main
''' menu and the general-details form take their captions from each.
''' </summary>
Public Class LanguageTests
    <Fact>
    Sub MenusAndFormsTakeTheirTextsFromEachLanguageFile()
        Ui.Run(Sub()
                   For Each language In {({"ita.ini", "Apri Pacchetto *.PKG", "Modalità Lettura", "Nome Applicazione:"}),
                                         ({"eng.ini", "Open Package *.PKG", "Read Mode", "Application Name:"})}
                       UseLanguage(language(0))
                       ' Each language file loads exactly 104 entries into listLang.
                       Assert.Equal(104, listLang.Items.Count)
                       Assert.Equal(language(1), Forms.frmMain.ApriPKGToolStripMenuItem.Text)
                       Assert.Equal(language(2), Forms.frmMain.ModalitàLetturaToolStripMenuItem.Text)
                       Forms.frmGen.Show()
                       Assert.Equal(language(3), Forms.frmGen.Label2.Text)
                       ' The name box defaults to the label with spaces made underscores and the
                       ' colon dropped: "Application Name:" becomes "Application_Name".
                       Assert.Equal(Replace(Replace(language(3), " ", "_"), ":", ""), Forms.frmGen.txtName.Text)
                       ' Closing lets the next pass show the form again with the other language's
                       ' texts.
                       Forms.frmGen.Close()
                   Next
               End Sub)
    End Sub
End Class
