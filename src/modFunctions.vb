' Shared state and helpers for building a package from a script and a work folder. Colora turns
' script text into a coloured ListView, one row per line, with a label taken from listLang by
' index. CreaFolder creates a work folder under the startup path and stores its name in nomeF.
' Pulitura must run after it, since it deletes that same folder through a hidden batch file and
' then resets the main window. chiudiForm and the path and string helpers are called from other
' forms.
Imports System.IO

Module modFunctions
    Public nomeFiles As String
    Public arrFiles() As String
    ''' <summary>
    ''' Name of the work folder under the startup path; set by CreaFolder and read by Pulitura.
    ''' </summary>
    Public nomeF As String = ""
    Public indice As Integer = 0
    Public modif As Boolean = False
    Public testoMod As String = ""
    Public fullTestoMod As String = ""
    Public nPop As Integer = 0

    'Evidenziatore codice
    Sub Colora(ByVal Testo As String, ByVal listTarget As ListView)

        ' With this in place, an error on any statement skips only that statement, so a bad line
        ' or a missing listLang entry does not stop the listing.
        On Error Resume Next

        Dim arrTesto() As String

        Dim strOption As String
        Dim arrF() As String
        Dim rr As Integer


        ' Each text line becomes exactly one row, so the row index matches the line index.
        arrTesto = Split(Testo, vbCrLf)

        listTarget.Clear()


        listTarget.Columns.Add(listLang.Items(37), listTarget.Width - 10)

        For rr = 0 To arrTesto.Length - 1
            If Len(arrTesto(rr)) = 0 Then

                ' Blank lines still get a blank row so later rows stay aligned with their lines.
                listTarget.Items.Add("")

            Else

                ' The first character picks the label and colour, and most branches drop that
                ' character; for example "&foo" is shown as label 16, a space, then "foo".
                If Left(arrTesto(rr), 1) = "&" Then

                    listTarget.Items.Add(listLang.Items(16) & " " & arrTesto(rr).Substring(1)).ForeColor = Color.DarkMagenta

                ElseIf Left(arrTesto(rr), 1) = ";" Then

                    listTarget.Items.Add(listLang.Items(15) & " " & arrTesto(rr).Substring(1)).ForeColor = Color.DarkOrange

                ElseIf Left(arrTesto(rr), 1) = "#" Then

                    listTarget.Items.Add(listLang.Items(17) & " " & arrTesto(rr).Substring(1)).ForeColor = Color.Blue

                ElseIf Left(arrTesto(rr), 1) = "(" Then
                    ' Lines starting with "(" or "[" keep the bracket, and both use the same label
                    ' and colour.
                    listTarget.Items.Add(listLang.Items(18) & " " & arrTesto(rr)).ForeColor = Color.Violet

                ElseIf Left(arrTesto(rr), 1) = "[" Then
                    listTarget.Items.Add(listLang.Items(18) & " " & arrTesto(rr)).ForeColor = Color.Violet

                ElseIf Left(arrTesto(rr), 1) = ":" Then
                    listTarget.Items.Add(listLang.Items(19) & " " & arrTesto(rr).Substring(1)).ForeColor = Color.DarkRed

                ElseIf Left(arrTesto(rr), 1) = "%" Then
                    listTarget.Items.Add(listLang.Items(20) & " " & arrTesto(rr).Substring(1)).ForeColor = Color.DarkRed

                ElseIf Left(arrTesto(rr), 1) = "*" Then
                    listTarget.Items.Add(listLang.Items(22) & " " & arrTesto(rr).Substring(1)).ForeColor = Color.MediumVioletRed

                ElseIf Left(arrTesto(rr), 1) = "=" Then
                    listTarget.Items.Add(listLang.Items(21) & " " & arrTesto(rr).Substring(1)).ForeColor = Color.DarkGreen

                ElseIf Left(arrTesto(rr), 1) = Chr(34) Then
                    ' For lines starting with a quote, the kind comes from the last
                    ' comma-separated field. For example, "a.txt","b.txt",FF gives "FF", a file
                    ' entry, and "a","b",tc gives "TC" after trimming and upper-casing.
                    arrF = Split(arrTesto(rr), ",")
                    strOption = arrF(arrF.Length - 1)

                    strOption = UCase(Trim(strOption))
                    ' A last field that still starts with a quote, such as "a","b", has no option
                    ' and is also shown as a file.
                    If strOption = "FF" Or strOption = "FILE" Or Left(strOption, 1) = Chr(34) Then

                        listTarget.Items.Add(listLang.Items(23) & " " & arrTesto(rr)).ForeColor = Color.BlueViolet


                    ElseIf strOption = "TC" Or strOption = "TEXTCONTINUE" Then

                        listTarget.Items.Add(listLang.Items(24) & " " & listLang.Items(25) & " " & arrTesto(rr)).ForeColor = Color.RoyalBlue

                    ElseIf strOption = "TS" Or strOption = "TEXTSKIP" Then

                        listTarget.Items.Add(listLang.Items(24) & " " & listLang.Items(26) & " " & arrTesto(rr)).ForeColor = Color.RoyalBlue


                    ElseIf strOption = "TA" Or strOption = "TEXTABORT" Then

                        listTarget.Items.Add(listLang.Items(24) & " " & listLang.Items(27) & " " & arrTesto(rr)).ForeColor = Color.RoyalBlue


                    ElseIf strOption = "TE" Or strOption = "TEXTEXIT" Then

                        listTarget.Items.Add(listLang.Items(24) & " " & listLang.Items(28) & " " & arrTesto(rr)).ForeColor = Color.RoyalBlue


                    ElseIf strOption = "RI" Or strOption = "RUNINSTALL" Then

                        listTarget.Items.Add(listLang.Items(29) & " " & listLang.Items(30) & " " & arrTesto(rr)).ForeColor = Color.Purple

                    ElseIf strOption = "RR" Or strOption = "RUNREMOVE" Then

                        listTarget.Items.Add(listLang.Items(29) & " " & listLang.Items(31) & " " & arrTesto(rr)).ForeColor = Color.Purple

                    ElseIf strOption = "RB" Or strOption = "RUNBOTH" Then

                        listTarget.Items.Add(listLang.Items(29) & " " & listLang.Items(32) & " " & arrTesto(rr)).ForeColor = Color.Purple

                    ElseIf strOption = "RW" Or strOption = "RUNWAITEND" Then

                        listTarget.Items.Add(listLang.Items(29) & " " & listLang.Items(33) & " " & arrTesto(rr)).ForeColor = Color.Purple

                    ElseIf strOption = "RS" Or strOption = "RUNSENDEND" Then

                        listTarget.Items.Add(listLang.Items(29) & " " & listLang.Items(34) & " " & arrTesto(rr)).ForeColor = Color.Purple


                    ElseIf strOption = "FN" Or strOption = "FILENULL" Then

                        listTarget.Items.Add(listLang.Items(35) & " " & arrTesto(rr)).ForeColor = Color.DimGray

                    Else
                        ' An unknown option is shown with the same generic label as a line with an
                        ' unknown first character.
                        listTarget.Items.Add(listLang.Items(36) & " " & arrTesto(rr)).ForeColor = Color.Black

                    End If

                Else
                    listTarget.Items.Add(listLang.Items(36) & " " & arrTesto(rr)).ForeColor = Color.Black


                End If

            End If
        Next
        ' The column starts at the control's width minus 10 and is then fitted to the longest row.
        listTarget.Columns(0).AutoResize(ColumnHeaderAutoResizeStyle.ColumnContent)

    End Sub

    Function GetFileName(ByVal FullPath As String) As String
        ' With no directory separator, InStrRev gives 0 and the whole string is returned.
        Return Mid(FullPath, InStrRev(FullPath, IO.Path.DirectorySeparatorChar) + 1)
    End Function

    'Rimuove gli spazi dal testo
    Function NoSpace(ByVal Testo As String) As String
        Return Replace(Testo, " ", "")
    End Function

    'Lista files della directory
    Sub ListFolder(ByVal root As String)
        ' Files of each folder are added before recursing into its subfolders, as full paths; the
        ' list is not cleared here, so callers clear it first if needed.
        Dim dirRoot As Object = Directory.GetDirectories(root)
        Dim fileRoot As Object = Directory.GetFiles(root)
        Dim dir As String
        Dim file As String

        For Each file In fileRoot
            frmFile.List1.Items.Add(file)
        Next

        For Each dir In dirRoot
            ListFolder(dir)
        Next
    End Sub

    'Recupera il path relativo dei files
    Function NoFullPath(ByVal orRoot As String, ByVal dirRoot As String) As String
        ' Removes every occurrence of dirRoot, so "C:\src\a\b.txt" with "C:\src" gives "\a\b.txt".
        Return Replace(orRoot, dirRoot, "")
    End Function

    'Recupera il contenuto tra apici 
    Function InApici(ByVal Testo As String) As String
        ' Returns the second piece after splitting on double quotes, so x"abc"y gives abc.
        Return Split(Testo, Chr(34))(1)
    End Function

    'Crea una nuova cartella con nome random (orario)
    Sub CreaFolder()

        On Error Resume Next

        ' Hour, minute and second are joined without padding, so 9:05:07 gives "957".
        nomeF = Hour(Now) & Minute(Now) & Second(Now)
        Directory.CreateDirectory(Application.StartupPath & "\" & nomeF)

    End Sub

    'Cancella i files temporanei
    Sub Pulitura()

        On Error Resume Next

        Dim appP As New Process

        ' nPop is reset for the next package.
        nPop = 0
        frmMain.lblNotify.Text = listLang.Items(38)


        ' The batch file lives in the folder it removes. It first changes to the startup folder so
        ' that cmd's current directory is no longer the folder being deleted.
        File.WriteAllText(Application.StartupPath & "\" & nomeF & "\delete.bat", "cd " & Chr(34) & Application.StartupPath & "\" & Chr(34) & vbCrLf & "RMDIR /S /Q " & nomeF)

        appP.StartInfo.FileName = "cmd"
        appP.StartInfo.Arguments = "/c delete.bat"
        appP.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        ' ProcessWindowStyle.Hidden keeps the cmd window out of sight while the batch runs.
        appP.StartInfo.UseShellExecute = True
        appP.StartInfo.WorkingDirectory = Application.StartupPath & "\" & nomeF

        appP.Start()
        ' This loop ends once the folder no longer exists, or delete.bat has ended without
        ' removing it, and DoEvents keeps the window responsive meanwhile. The main window is re-enabled only after this.
        Do
            If Not Directory.Exists(Application.StartupPath & "\" & nomeF) Or appP.HasExited Then Exit Do
            Application.DoEvents()
        Loop

        ' The main form is cleared and the helper forms are closed only after the wait above.
        frmMain.cdCrea.FileName = ""
        chiudiForm()

        frmMain.Enabled = True
        frmMain.txtPkg.Text = ""

        frmMain.StripMenu.Enabled = True
        frmMain.lblNotify.Text = "Easy SIS Creator 3 by Example Studio <http://www.examplestudio.example>"
    End Sub

    'Chiude i form
    Sub chiudiForm()
        ' Each Close is tried even if an earlier one raises an error.
        On Error Resume Next
        frmGen.Close()
        frmFile.Close()
        frmPop.Close()
        frmRun.Close()
        frmMod.Close()
        frmMods.Close()
        frmDrive.Close()
    End Sub

End Module
