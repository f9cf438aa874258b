' A user control that lists clients in a grid, filters them, deletes the selected one and exports
' the list to an Excel sheet. consulter_liste_clients runs the fixed sequence: load the dataset
' through a new business component, bind it to CLIENTBindingSource and the grid, restore the last
' filter, then reselect the current client. The filter kind and text live in type_filtre_client
' and valeur_filtre_client, so they survive a reload. Status text reaches the main form through
' EtatmiseajourMainForm, or directly through MainForm.ETatUC.
Imports Microsoft.Office.Interop.Excel

Public Class ucLISTE_CLIENT
    ''' <summary>
    ''' Created by Charger_dataset and used by Button3_Click to save, so a deletion needs the list
    ''' to have been loaded first.
    ''' </summary>
    Private _mComposant_Metier As IMetier
    ''' <summary>
    ''' Carries a status message for the main form: start, success or failure of a deletion or a
    ''' report.
    ''' </summary>
    Public Event EtatmiseajourMainForm(ByVal statut As String)


    Private Sub ucLISTE_CLIENT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub


    ''' <summary>
    ''' The chosen column and the raw text are recorded before the filter is applied. A combo index
    ''' outside 0 to 3 leaves type_filtre_client as it was.
    ''' </summary>
    Private Sub txtFiltre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFiltre.TextChanged
        Try
            Select Case cboFiltre.SelectedIndex
                Case 0
                    type_filtre_client = "code_client"
                Case 1
                    type_filtre_client = "nom_client"
                Case 2
                    type_filtre_client = "ville_client"
                Case 3
                    type_filtre_client = "code_postal_client"
            End Select
            ' The text is stored even when the second block applies no filter, such as letters
            ' typed for a client code.
            valeur_filtre_client = txtFiltre.Text
        Catch ex As Exception
        End Try

        ' Cases are tested in order, so an empty box always clears the filter first. Code and
        ' postal code need numeric text; any other text for them reaches Case Else, and a number
        ' beyond the Integer range is caught, both leaving the previous filter in place.
        Try
            Select Case True
                Case txtFiltre.Text = ""
                    CLIENTBindingSource.Filter = Nothing

                Case (cboFiltre.SelectedIndex = 0) And (IsNumeric(txtFiltre.Text))
                    ' IsNumeric accepts decimals, and CInt rounds them ("12.6" gives 13). Text beyond
                    ' the Integer range throws here.
                    CLIENTBindingSource.Filter = "code_client =" & CInt(txtFiltre.Text)
                Case cboFiltre.SelectedIndex = 1
                    ' Single quotes are doubled so the expression stays valid: "O'Neil" gives
                    ' nom_client LIKE '%O''Neil%', a substring match.
                    CLIENTBindingSource.Filter = "nom_client LIKE '%" & txtFiltre.Text.Replace("'", "''") & "%'"
                Case cboFiltre.SelectedIndex = 2
                    CLIENTBindingSource.Filter = "ville_client LIKE '%" & txtFiltre.Text.Replace("'", "''") & "%'"
                Case (cboFiltre.SelectedIndex = 3) And (IsNumeric(txtFiltre.Text))
                    CLIENTBindingSource.Filter = "code_postal_client = " & CInt(txtFiltre.Text)
                Case Else

            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Hides or shows Panel1. The arrow and caption describe what the next click will do.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        If Panel1.Visible Then
            Panel1.Visible = False
            ToolStripButton1.Image = My.Resources.DoubleRightArrowHS
            ToolStripButton1.Text = "Afficher"
        Else
            Panel1.Visible = True
            ToolStripButton1.Image = My.Resources.DoubleLeftArrowHS
            ToolStripButton1.Text = "Masquer"

        End If
    End Sub

    ''' <summary>
    ''' Creating, editing and viewing a client card are handled by MainForm. This control only
    ''' forwards the click.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        MainForm.Nouveau_Fiche_client()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        MainForm.Modifier_Fiche_client()
    End Sub

    Private Sub btnLister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLister.Click
        MainForm.Consulter_Fiche_client()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            ' With no current row, or a null name, this line throws, and the outer Catch ends the
            ' click silently.
            Dim nom_client As String = CType(CLIENTBindingSource.Current, DataRowView).Item("nom_client")
            Dim smessage As String
            nom_client = Trim(nom_client)
            smessage = String.Format("Désirez-vous supprimer le client {0} ?", nom_client)
            If MessageBox.Show(smessage, "Confirmation", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                Try

                    RaiseEvent EtatmiseajourMainForm("Suppression ...")
                    ' RemoveCurrent marks the row deleted in the dataset, and Sauver_client then
                    ' persists it. If the save fails, the row comes back and the status text
                    ' reports it.
                    Me.CLIENTBindingSource.RemoveCurrent()

                    ' Commits any edit still pending on the binding source, so the dataset passed
                    ' to Sauver_client is consistent.
                    Me.CLIENTBindingSource.EndEdit()

                    _mComposant_Metier.Sauver_client(GESTION_COMMERCIALEDataSet)
                    RaiseEvent EtatmiseajourMainForm("Client supprimé")
                Catch exp As Exception
                    ' RejectChanges undoes every pending change in the CLIENT table, not only this
                    ' deletion.
                    GESTION_COMMERCIALEDataSet.CLIENT.RejectChanges()
                    RaiseEvent EtatmiseajourMainForm("Echedc suppression")
                End Try
            Else

            End If
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' The order matters. The filter is restored only after the new table is bound. The row is
    ''' searched only after filtering, so a client hidden by the filter is not selected.
    ''' </summary>
    Public Sub consulter_liste_clients()

        Charger_dataset()
        remplir_controls()
        Filtrer()
        selectionner_ligne()
    End Sub

    ''' <summary>
    ''' Each call builds a new Composant and replaces the dataset with the one it returns. On
    ''' failure the message is shown and the previous dataset stays bound.
    ''' </summary>
    Public Sub Charger_dataset()
        Try
            _mComposant_Metier = New Composant

            GESTION_COMMERCIALEDataSet = _mComposant_Metier.Charger_Liste_Clients
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Sub
    Public Sub remplir_controls()
        Try
            ' Index 0 (client code) is the default. Filtrer then replaces it with the saved kind
            ' if there is one.
            cboFiltre.SelectedIndex = 0

            ' Mono keeps the position while the list under it is replaced: past the end of a
            ' shorter list the grid throws, and a later click ends the program. Start from the top.
            CLIENTBindingSource.Position = 0
            CLIENTBindingSource.DataSource = GESTION_COMMERCIALEDataSet.CLIENT
            CLIENTDataGridView.DataSource = CLIENTBindingSource

            ' Reports the mode straight to MainForm rather than through the event.
            MainForm.ETatUC("Consultation de la liste des clients")
        Catch ex As Exception
        End Try


    End Sub


    ''' <summary>
    ''' Maps the saved column name back to its combo index. An unknown or empty name keeps index 0
    ''' from remplir_controls.
    ''' </summary>
    Public Sub Filtrer()
        Try


            Select Case type_filtre_client
                Case "code_client"
                    cboFiltre.SelectedIndex = 0
                Case "nom_client"
                    cboFiltre.SelectedIndex = 1
                Case "ville_client"
                    cboFiltre.SelectedIndex = 2
                Case "code_postal_client"
                    cboFiltre.SelectedIndex = 3
                Case Else

            End Select

            ' Assigning different text raises txtFiltre_TextChanged, which rebuilds the filter
            ' from the combo index just set.
            txtFiltre.Text = valeur_filtre_client
        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' Find searches the list as currently filtered for nCode_Client. It returns -1 when the client
    ''' is absent, and then the position stays at 0.
    ''' </summary>
    Public Sub selectionner_ligne()

        Try
            Dim index_ligne As Integer = CLIENTBindingSource.Find("code_client", variables_generales.nCode_Client)
            If index_ligne > -1 Then CLIENTBindingSource.Position = index_ligne
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Offers only .xls files. Cancelling the dialog does nothing.
    ''' </summary>
    Private Sub btnRapport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRapport.Click
        Dim D As New SaveFileDialog
        D.Filter = "Fichier Excel 2000-2003 (*.xls)|*.xls"
        Try
            If D.ShowDialog = Windows.Forms.DialogResult.OK Then
                sauver_rapport(D.FileName)
            Else
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Drives a hidden Excel instance through COM interop. Row 1 gets 11 bold headers, and each row
    ''' of the CLIENT table follows from row 2, whatever filter the grid shows.
    ''' </summary>
    Public Sub sauver_rapport(ByVal schemin As String)
        Try


            RaiseEvent EtatmiseajourMainForm("Génération du rapport ...")

            Dim excelapp As New Microsoft.Office.Interop.Excel.Application
            excelapp.Visible = False

            Dim excelbook As Workbook
            Dim excelworksheet As Worksheet

            excelbook = excelapp.Workbooks.Add()
            excelworksheet = excelbook.ActiveSheet

            excelworksheet.Cells(1, 1) = "code client"
            excelworksheet.Cells(1, 2) = "nom client"
            excelworksheet.Cells(1, 3) = "type client"
            excelworksheet.Cells(1, 4) = "categorie client"
            excelworksheet.Cells(1, 5) = "addresse client"
            excelworksheet.Cells(1, 6) = "code postal client"
            excelworksheet.Cells(1, 7) = "ville client"
            excelworksheet.Cells(1, 8) = "telephone client"
            excelworksheet.Cells(1, 9) = "portable client"
            excelworksheet.Cells(1, 10) = "fax client"
            excelworksheet.Cells(1, 11) = "site web client"


            excelworksheet.Cells(1, 1).Font.Bold = True
            excelworksheet.Cells(1, 2).Font.Bold = True
            excelworksheet.Cells(1, 3).Font.Bold = True
            excelworksheet.Cells(1, 4).Font.Bold = True
            excelworksheet.Cells(1, 5).Font.Bold = True
            excelworksheet.Cells(1, 6).Font.Bold = True
            excelworksheet.Cells(1, 7).Font.Bold = True
            excelworksheet.Cells(1, 8).Font.Bold = True
            excelworksheet.Cells(1, 9).Font.Bold = True
            excelworksheet.Cells(1, 10).Font.Bold = True
            excelworksheet.Cells(1, 11).Font.Bold = True

            ' Data starts under the header row. For example, the third client in the table lands
            ' in row 4.
            Dim nRow As Integer = 2
            Dim dtrow As System.Data.DataRow

            For Each dtrow In Me.GESTION_COMMERCIALEDataSet.CLIENT.Rows
                ' A null field leaves an empty cell. Otherwise the value is converted to text with
                ' surrounding spaces removed. The same rule repeats for all 11 columns.
                If dtrow("code_client") Is System.DBNull.Value Then
                    excelworksheet.Cells(nRow, 1) = ""
                Else
                    excelworksheet.Cells(nRow, 1) = Trim(dtrow("code_client"))
                End If

                If dtrow("nom_client") Is System.DBNull.Value Then
                    excelworksheet.Cells(nRow, 2) = ""
                Else
                    excelworksheet.Cells(nRow, 2) = Trim(dtrow("nom_client"))
                End If

                If dtrow("type_client") Is System.DBNull.Value Then
                    excelworksheet.Cells(nRow, 3) = ""
                Else
                    excelworksheet.Cells(nRow, 3) = Trim(dtrow("type_client"))
                End If

                If dtrow("categorie_client") Is System.DBNull.Value Then
                    excelworksheet.Cells(nRow, 4) = ""
                Else
                    excelworksheet.Cells(nRow, 4) = Trim(dtrow("categorie_client"))
                End If

                If dtrow("addresse_client") Is System.DBNull.Value Then
                    excelworksheet.Cells(nRow, 5) = ""
                Else
                    excelworksheet.Cells(nRow, 5) = Trim(dtrow("addresse_client"))
                End If

                If dtrow("code_postal_client") Is System.DBNull.Value Then
                    excelworksheet.Cells(nRow, 6) = ""
                Else
                    excelworksheet.Cells(nRow, 6) = Trim(dtrow("code_postal_client"))
                End If

                If dtrow("ville_client") Is System.DBNull.Value Then
                    excelworksheet.Cells(nRow, 7) = ""
                Else
                    excelworksheet.Cells(nRow, 7) = Trim(dtrow("ville_client"))
                End If

                If dtrow("telephone_client") Is System.DBNull.Value Then
                    excelworksheet.Cells(nRow, 8) = ""
                Else
                    excelworksheet.Cells(nRow, 8) = Trim(dtrow("telephone_client"))
                End If

                If dtrow("portable_client") Is System.DBNull.Value Then
                    excelworksheet.Cells(nRow, 9) = ""
                Else
                    excelworksheet.Cells(nRow, 9) = Trim(dtrow("portable_client"))
                End If

                If dtrow("fax_client") Is System.DBNull.Value Then
                    excelworksheet.Cells(nRow, 10) = ""
                Else
                    excelworksheet.Cells(nRow, 10) = Trim(dtrow("fax_client"))
                End If

                If dtrow("site_web_client") Is System.DBNull.Value Then
                    excelworksheet.Cells(nRow, 11) = ""
                Else
                    excelworksheet.Cells(nRow, 11) = Trim(dtrow("site_web_client"))
                End If


                nRow = nRow + 1
            Next


            ' CurrentRegion from A1 covers the contiguous block of headers and data, so all 11
            ' columns are sized to their contents.
            excelworksheet.Cells(1, 1).CurrentRegion.EntireColumn.AutoFit()
            excelbook.SaveAs(schemin)
            ' The workbook is closed and Excel quit before the file is opened, so the viewer does
            ' not meet a file still held by the hidden instance.
            excelbook.Close()
            excelapp.Quit()
            ' Mono's Process.Start on a document fails with "Access denied" without running the
            ' desktop's opener: elsewhere than on Windows the file is handed to xdg-open.
            If Environment.OSVersion.Platform = PlatformID.Win32NT Then
                Process.Start(schemin)
            Else
                ' The path is quoted so that one containing spaces reaches xdg-open as a single
                ' argument.
                Process.Start("xdg-open", """" & schemin & """")
            End If

            MessageBox.Show("Le rapport a été généré avec succés", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            RaiseEvent EtatmiseajourMainForm("Prêt")
        Catch ex As Exception
            MessageBox.Show("Echec lors de la création du rapport : " & ex.Message.ToString, "Echec", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Any failure, from starting Excel to opening the file, ends here, and later steps
            ' such as the success message are skipped.
            RaiseEvent EtatmiseajourMainForm("Echec génération")

        End Try

    End Sub
End Class
