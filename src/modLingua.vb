Module modLingua
    Public listLang As New ListBox
    Public Sub linguaggio()
        ' Any failure skips only that statement, so a missing file or a short list leaves the
        ' affected menu texts as they were.
        On Error Resume Next

        ' Clearing keeps indexes 0 to 13 tied to this read instead of appending after an earlier
        ' one.
        listLang.Items.Clear()
        leggiINI(Application.StartupPath & "\default.ini", listLang)
        frmMain.FileToolStripMenuItem.Text = listLang.Items(0) '"File"
        frmMain.ApriPKGToolStripMenuItem.Text = listLang.Items(1) '"Apri Pacchetto *.PKG"
        frmMain.SalvaPKGToolStripMenuItem.Text = listLang.Items(2) '"Salva pacchetto *.PKG"
        frmMain.WizardToolStripMenuItem.Text = listLang.Items(3) '"Wizard"
        frmMain.CreaSISToolStripMenuItem.Text = listLang.Items(4) '"Crea *.SIS"
        frmMain.EsciToolStripMenuItem.Text = listLang.Items(5) '"Esci"
        frmMain.OpzioniToolStripMenuItem.Text = listLang.Items(6) '"Opzioni"
        frmMain.ModalitàLetturaToolStripMenuItem.Text = listLang.Items(7) '"Modalità Lettura"
        frmMain.ModalitàModificaToolStripMenuItem.Text = listLang.Items(8) '"Modalità Modifica"
        frmMain.NdEditionToolStripMenuItem.Text = listLang.Items(9) '"2nd Edition"
        frmMain.RdEditionToolStripMenuItem.Text = listLang.Items(10) '"3rd Edition"
        frmMain.ToolStripMenuItem1.Text = listLang.Items(11) '"?"
        frmMain.SitoWebToolStripMenuItem.Text = listLang.Items(12) '"Sito Web"
        frmMain.InformazioniToolStripMenuItem.Text = listLang.Items(13) '"Informazioni su Easy SIS Creator"

    End Sub
    Function leggiINI(ByVal FileName As String, ByVal DestList As ListBox) As Boolean
        Dim i As Integer 'variabile iterativa
        Dim INIArry() As String = System.IO.File.ReadAllLines(FileName, System.Text.Encoding.UTF8) 'legge tutto il file INI
        Dim parameter() As String 'array di parametri
        ' Starts at 1 to skip the header line, so line n of the file becomes item n-1.
        For i = 1 To INIArry.Length - 1 'per ogni riga del file, a parte l'intestazione [SETTINGS]
            parameter = Split(INIArry(i), "=") 'divide il parametro dal valore
            ' A line without "=" stops the read here, and only text before any second "=" is kept.
            DestList.Items.Add(Trim(parameter(1))) 'aggiunge il parametro alla listbox
        Next
        Return True
    End Function
End Module
