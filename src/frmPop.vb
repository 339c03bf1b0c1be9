''' <summary>
''' Collects popup message texts, writes each one to a numbered text file in a folder named by nomeF
''' under the application's startup path, and lists an entry line for each file with a two-letter
''' type code taken from the combo box. Captions are read from fixed positions in listLang when the
''' form loads. A timer enables the remove and clear buttons only while the list has entries and
''' puts the entry count in the title. cmdInd and cmdAva hide this form and show frmFile or frmRun,
''' and closing the form shows frmMain.
''' </summary>
Public Class frmPop

    Private Sub txtPop_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPop.GotFocus
    txtPop.BackColor = Color.White
    End Sub

    Private Sub txtPop_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPop.LostFocus
    txtPop.BackColor = Color.FromKnownColor(KnownColor.Window)
    End Sub

    Private Sub cmdInd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInd.Click
        Me.Hide()
        frmFile.Show()
    End Sub

    Private Sub frmPop_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        frmMain.Show()
    End Sub

    Private Sub frmPop_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = listLang.Items(24)
        Label1.Text = listLang.Items(84)
        Label2.Text = listLang.Items(85)
        cmdAdd.Text = listLang.Items(86)
        Button1.Text = listLang.Items(87)
        Button2.Text = listLang.Items(56)
        cmdInd.Text = listLang.Items(57)
        cmdAva.Text = listLang.Items(58)
        ' Keep this order, because cmdAdd maps indexes 0 to 3 to TC, TS, TA and TE by position.
        cmbType.Items.Add("TEXTCONTINUE")
        cmbType.Items.Add("TEXTSKIP")
        cmbType.Items.Add("TEXTABORT")
        cmbType.Items.Add("TEXTEXIT")
        cmbType.SelectedIndex = 0
        listPop.Columns.Add(listLang.Items(85) & ":", listPop.Width)
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Dim tipo As String = ""
        If cmbType.SelectedIndex = 0 Then
            tipo = "TC"
        ElseIf cmbType.SelectedIndex = 1 Then
            tipo = "TS"
        ElseIf cmbType.SelectedIndex = 2 Then
            tipo = "TA"
        ElseIf cmbType.SelectedIndex = 3 Then
            tipo = "TE"
        End If

        ' Empty text adds nothing and leaves nPop unchanged; otherwise the current nPop names the
        ' file and is then incremented, so with nPop at 3 this writes popup3.txt and the next add
        ' writes popup4.txt.
        If Len(txtPop.Text) <> 0 Then
            System.IO.File.WriteAllText(Application.StartupPath & "\" & nomeF & "\popup" & nPop & ".txt", txtPop.Text)
            ' The entry quotes the file path and follows it with an empty quoted string, FT and
            ' the type code, so a first TEXTSKIP popup ends in popup0.txt" - "", FT, TS if nPop
            ' started at 0.
            listPop.Items.Add("""" & Application.StartupPath & "\" & nomeF & "\popup" & nPop & ".txt"" - """", FT, " & tipo)
            listPop.Columns(0).AutoResize(ColumnHeaderAutoResizeStyle.ColumnContent)
            nPop += 1
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' With no selection, SelectedItems(0) raises an error that is skipped here, so the click
        ' then changes nothing.
        On Error Resume Next
        listPop.Items.Remove(listPop.SelectedItems(0))
        listPop.Columns(0).AutoResize(ColumnHeaderAutoResizeStyle.ColumnContent)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Only the list entries are removed; files already written stay on disk and nPop keeps
        ' counting.
        listPop.Items.Clear()
        listPop.Columns(0).AutoResize(ColumnHeaderAutoResizeStyle.ColumnContent)
    End Sub

    Private Sub tmr_button_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_button.Tick
        If listPop.Items.Count > 0 Then
            Button1.Enabled = True
            Button2.Enabled = True
        Else
            Button1.Enabled = False
            Button2.Enabled = False
        End If
        Me.Text = listLang.Items(24) & " (" & listPop.Items.Count & ")"
    End Sub

    Private Sub cmdAva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAva.Click
        Me.Hide()
        frmRun.Show()
    End Sub



End Class
