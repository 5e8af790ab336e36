Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Data.OleDb

Public Class UConnDiag

    ''' <summary>Dient zur Erstellung des SQLConnectionStrings.</summary>
    Dim CSB As New SqlConnectionStringBuilder
    ''' <summary>Dient zur Erstellung des Access-ConnectionStrings.</summary>
    Dim ASB As New OleDbConnectionStringBuilder

#Region "SQL"

    ''' <summary>
    ''' Holds the last string built by btnSQLFertig_Click or passed to the SQLConnectionString
    ''' setter. It stays Nothing until one of them runs, and btnReset_Click sets it to "".
    ''' </summary>
    Dim sSQLConnectionString As String

    ''' <summary>
    ''' Wird durch die Suchen-Schaltfläche ausgelöst.
    ''' Füllt die Dropdown mit den SQL-Servern, die gefunden werden
    ''' und ist so per <see cref="cbSQLSrvs">cbSQLSrvs</see> wählbar.
    ''' </summary>
    Private Sub btnGetSQLSrvs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetSQLSrvs.Click

        'Wartecursor anzeigen
        Me.Cursor = Cursors.WaitCursor
        'Hinweis anzeigen und alles leeren
        btnGetSQLSrvs.Text = "Bitte warten..."
        ' Clearing the items leaves any typed server name in the combo's text.
        cbSQLSrvs.Items.Clear()
        'Unbedingt... sonst werden die Sachen oben nicht angezeigt...
        Application.DoEvents()

        'DataTable aller verfügbaren SQL-Server in Objekt speichern.
        Dim dtSources As DataTable = _
            System.Data.Sql.SqlDataSourceEnumerator.Instance.GetDataSources()

        'DataRows der Abfrage durchlaufen
        For Each row As DataRow In dtSources.Rows
            'Den Wert der ersten Spalte (Servername) ins Dropdown schreiben
            cbSQLSrvs.Items.Add(row(0).ToString())
        Next

        'DropDown automatisch herunterlassen.
        cbSQLSrvs.DroppedDown = True

        'Ursprünglichen Zustand wiederherstellen
        btnGetSQLSrvs.Text = "Suche starten"
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Wird ausgelöst, sobald das Dropdown der <see cref="cbDataBases">cbDataBases</see>
    ''' geöffnet wird und füllt selbiges mit den gefundenen Datenbanken.
    ''' </summary>
    Private Sub cbDataBases_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cbDataBases.DropDown

        'Wartecursor anzeigen
        Me.Cursor = Cursors.WaitCursor
        cbDataBases.Items.Clear()
        Application.DoEvents()

        With CSB
            .DataSource = cbSQLSrvs.Text
            ' A database picked earlier may not exist on this server; the list is read without one.
            .Remove("Initial Catalog")
            'Konfiguration der Anmeldeart je nach wahl der RadioButtons
            'Hier wird direkt auf die CSB.ConnectionString geschrieben. 
            'Für diese Zuweisungen bertrachten Eigenschaften auslösen!!
            If radWin.Checked Then
                'Windows-Authentifizierung verwenden
                .IntegratedSecurity = True
            Else
                'SQL-Authentifizierung
                .IntegratedSecurity = False
                .UserID = tbID.Text
                .Password = tbPW.Text
            End If
        End With

        'Verbindung erstellen, öffnen und Datenbanken auslesen.
        Dim woSqlConnection As SqlConnection
        ' The string is read only after the login fields are applied, so the connection opened
        ' below uses the current radio button choice.
        woSqlConnection = New SqlConnection(CSB.ConnectionString)
        ' Any failure, such as a wrong login or an unreachable server, only shows a message box.
        ' The database list then stays empty from the Clear above.
        Try 'fängt fehler ab, die z.B. bei Falsche Anmeldedaten auftreten
            woSqlConnection.Open()
            'DataTable aller verfügbaren Datenbanken in Objekt speichern.
            Dim dtSources As DataTable = woSqlConnection.GetSchema("DataBases")
            'DataRows der Abfrage durchlaufen
            For Each row As DataRow In dtSources.Rows
                'Den Wert der ersten Spalte (Datenbanken) ins Dropdown schreiben
                cbDataBases.Items.Add(row(0).ToString())
            Next
            woSqlConnection.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Exclamation)
            woSqlConnection.Dispose()
            woSqlConnection = Nothing
        End Try

        'Normalen Cursor wiederherstellen
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Wird ausgelöst, wenn die RadioButtons geändert werden. Aktiviert bzw.
    ''' Deaktiviert die Textboxen, je nach Auswahl der Option.
    ''' </summary>
    Private Sub radSQL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radSQL.CheckedChanged
        ' Both radio buttons sit on tpSQL, so checking one unchecks the other. Each handler acts
        ' only when its own button becomes checked, so exactly one of them sets the text boxes.
        If radSQL.Checked Then
            tbID.Enabled = True
            tbPW.Enabled = True
        End If
    End Sub
    Private Sub radWin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radWin.CheckedChanged
        If radWin.Checked Then
            tbID.Enabled = False
            tbPW.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Wird ausgelöst, sobald die Datenbankauswahl getätigt wurde. Lässt den
    ''' ConnectionString gleich fertigstellen, da kein Button mehr geklickt 
    ''' werden muss.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cbDataBases_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbDataBases.SelectedValueChanged
        With CSB
            .InitialCatalog = cbDataBases.SelectedItem.ToString
            ' btnSQLFertig_Click has no Handles clause and is called here directly with Nothing
            ' for sender and e, which it does not use. It sets InitialCatalog again from
            ' cbDataBases.Text.
            btnSQLFertig_Click(Nothing, Nothing)
        End With
    End Sub

    ''' <summary>
    ''' Wird ausgelöst, um den SQL-ConnectionString fertigzustellen.
    ''' </summary>
    Private Sub btnSQLFertig_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        'Alle Einstellungen konfigurieren...
        With CSB
            .DataSource = cbSQLSrvs.Text

            'Konfiguration der Anmeldeart je nach wahl der RadioButtons
            'Hier wird direkt auf die CSB.ConnectionString geschrieben. 
            'Für diese Zuweisungen bertrachten Eigenschaften auslösen!!
            If radWin.Checked Then
                'Windows-Authentifizierung verwenden
                .IntegratedSecurity = True
                .Remove("User ID")
                .Remove("Password")
            Else
                'SQL-Authentifizierung
                .IntegratedSecurity = False
                .UserID = tbID.Text
                .Password = tbPW.Text
            End If

            ' Reading the combo text means a database name typed without opening the list is used
            ' as well.
            .InitialCatalog = cbDataBases.Text()

            'Speichern in eigene Variable
            sSQLConnectionString = CSB.ConnectionString

            'Event abfeuern
            RaiseEvent SQLConnectionStringCreated(sSQLConnectionString)
        End With

    End Sub

    ''' <summary>
    ''' Wird ausgelöst, sobald der SQL-ConnectionString erstellt wurde.
    ''' </summary>
    Public Event SQLConnectionStringCreated(ByVal SQLConnectionString As String)

    ''' <summary>
    ''' Holt bzw. setzt den SQL-ConnectionString.
    ''' Interessant für Projektkonstanten!
    ''' </summary>
    <Category("_VELNEVIA"), _
    Description("Der generierte SQL-ConnectionString.")> _
    Public Property SQLConnectionString() As String
        Get
            Return sSQLConnectionString
        End Get
        Set(ByVal value As String)
            sSQLConnectionString = value
            'Alle Informationen aus dem ConnString auslesen
            CSB.ConnectionString = sSQLConnectionString
            'Alle verfügbaren Eingabefelder füllen
            cbSQLSrvs.Text = CSB.DataSource
            ' DataSource is written to cbSQLSrvs first. That assignment raises
            ' cbSQLSrvs_TextChanged, which empties cbDataBases, so the catalog has to be written
            ' after it.
            If CSB.IntegratedSecurity = False Then
                radSQL.Checked = True
                ' Checking radSQL above runs radSQL_CheckedChanged, so tbID and tbPW are already
                ' enabled when they are filled.
                tbID.Text = CSB.UserID
                tbPW.Text = CSB.Password
                cbDataBases.Text = CSB.InitialCatalog
            Else
                ' Checking radWin runs radWin_CheckedChanged, which disables tbID and tbPW. Their
                ' text is left as it was.
                radWin.Checked = True
                cbDataBases.Text = CSB.InitialCatalog
            End If
        End Set
    End Property

#End Region

#Region "Access"

    Dim sAccConnectionString As String

    ''' <summary>
    ''' Wird aufgelöst durch den EIngabefinder für ACC.Dbs. Und erstellt die Verbindung.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btnACCDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnACCDB.Click
        ' The string built here still uses the old tbDB text. Assigning the file name in the next
        ' line raises tbDB_TextChanged, which builds and raises the event again with the chosen
        ' path.
        If ofdACC.ShowDialog() = Windows.Forms.DialogResult.OK Then
            btnACCFertig_Click(Nothing, Nothing)
            tbDB.Text = ofdACC.FileName
        End If
    End Sub

    ''' <summary>
    ''' Wird ausgelöst, wenn die RadioButtons geändert werden. Aktiviert bzw.
    ''' Deaktiviert die Textboxen, je nach Auswahl der Option.
    ''' </summary>
    Private Sub radMit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radMit.CheckedChanged
        If radMit.Checked Then
            tbACCID.Enabled = True
            tbACCPW.Enabled = True
        Else
            tbACCID.Enabled = False
            tbACCPW.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Wird ausgelöst, um den ACC-ConnectionString fertigzustellen.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btnACCFertig_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        'Alle Einstellungen konfigurieren...
        With ASB
            ' The Jet 4.0 provider opens .mdb files, matching the ofdACC filter. It is available
            ' only to 32-bit processes.
            .Provider = "Microsoft.Jet.Oledb.4.0"
            .DataSource = tbDB.Text

            'Konfiguration der Anmeldeart je nach wahl der RadioButtons
            'Hier wird direkt auf die ASB.ConnectionString geschrieben. 
            'Für diese Zuweisungen bertrachten Eigenschaften auslösen!!
            If radMit.Checked Then
                'Mit Access-Authentifizierung verwenden
                .PersistSecurityInfo = True
                ' PersistSecurityInfo is also the flag the AccConnectionString setter reads to
                ' choose radMit. It must stay set whenever User ID and Password are added.
                .Add("User ID", tbACCID.Text)
                .Add("Password", tbACCPW.Text)
            Else
                .Remove("Persist Security Info")
                .Remove("User ID")
                .Remove("Password")
            End If

            'Speichern in eigene Variable
            sAccConnectionString = ASB.ConnectionString

            'Event abfeuern
            RaiseEvent AccConnectionStringCreated(sAccConnectionString)
        End With

    End Sub

    ''' <summary>
    ''' Wenn die Datenbank extern geändert wird. erstellt die Verbindung neu.
    ''' </summary>
    Private Sub tbDB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDB.TextChanged
        ' This runs on every keystroke, so AccConnectionStringCreated is also raised for partly
        ' typed paths.
        btnACCFertig_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Wenn die Anmeldname extern geändert wird. erstellt die Verbindung neu.
    ''' </summary>
    Private Sub tbACCID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbACCID.TextChanged
        btnACCFertig_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Wenn das Passwort extern geändert wird. erstellt die Verbindung neu.
    ''' </summary>
    Private Sub tbACCPW_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbACCPW.TextChanged
        btnACCFertig_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Wird ausgelöst, sobald der Access-ConnectionString erstellt wurde.
    ''' </summary>
    Public Event AccConnectionStringCreated(ByVal AccConnectionString As String)

    ''' <summary>
    ''' Holt bzw. setzt den Acc-ConnectionString.
    ''' Interessant für Projektkonstanten!
    ''' </summary>
    <Category("_VELNEVIA"), _
    Description("Der generierte Access-ConnectionString")> _
    Public Property AccConnectionString() As String
        Get
            Return sAccConnectionString
        End Get
        Set(ByVal value As String)
            ' The assignments to tbDB, tbACCID and tbACCPW below raise their TextChanged handlers.
            ' These rebuild the string and overwrite sAccConnectionString with
            ' ASB.ConnectionString, and they raise AccConnectionStringCreated during the set.
            sAccConnectionString = value
            'Alle Informationen aus dem ConnString auslesen
            ASB.ConnectionString = sAccConnectionString
            ' The fields are filled from a builder of their own: each TextChanged rebuilds ASB from
            ' the fields, which would overwrite the User ID and Password still to be read.
            Dim gelesen As New OleDbConnectionStringBuilder With {.ConnectionString = sAccConnectionString}
            'Alle verfügbaren Eingabefelder füllen
            tbDB.Text = gelesen.DataSource
            If gelesen.PersistSecurityInfo Then
                radMit.Checked = True
                tbACCID.Text = gelesen.Item("User ID")
                tbACCPW.Text = gelesen.Item("Password")
            Else
                radKeine.Checked = True
            End If
        End Set
    End Property


#End Region

#Region "Allgemein"

    ''' <summary>
    ''' Bestimmt, welche Elemente angezeigt werden.
    ''' </summary>
    ''' <remarks></remarks>
    Enum AnzeigeOptionen As Integer
        SQLundAccess = 0
        SQL = 1
        Access = 2
    End Enum

    ''' <summary>
    ''' The default shows both tabs, the same layout the designer creates.
    ''' </summary>
    Protected myAnzeigeOptionen As AnzeigeOptionen = AnzeigeOptionen.SQLundAccess

    ''' <summary>
    ''' Bestimmt, welche Elemente angezeigt werden.
    ''' </summary>
    ''' <remarks></remarks>
    <Category("_VELNEVIA"), _
    Description("Wählen Sie die anzuzeigenden Elemente aus der DropDownListe.")> _
    Public Property Anzeige() As AnzeigeOptionen
        Get
            Return myAnzeigeOptionen
        End Get
        Set(ByVal value As AnzeigeOptionen)
            myAnzeigeOptionen = value

            ' TabPages.Clear only removes the pages from the control, so tpSQL and tpACC can be
            ' added back when the option changes again.
            Select Case Anzeige
                Case AnzeigeOptionen.SQLundAccess
                    TabControl1.TabPages.Clear()
                    TabControl1.TabPages.Add(tpSQL)
                    TabControl1.TabPages.Add(tpACC)
                Case AnzeigeOptionen.SQL
                    TabControl1.TabPages.Clear()
                    TabControl1.TabPages.Add(tpSQL)
                    TabControl1.SelectedTab = tpSQL
                Case AnzeigeOptionen.Access
                    TabControl1.TabPages.Clear()
                    TabControl1.TabPages.Add(tpACC)
                    TabControl1.SelectedTab = tpACC
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Holt bzw. setzt den Index der ausgewählten Registerkarte.
    ''' </summary>
    <Category("_VELNEVIA"), _
    Description("Der Index der ausgewählten Registerkarte.")> _
    Public Property viewTabIndex() As Integer
        Get
            Return TabControl1.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            ' The index counts only the pages currently shown, and values outside them are
            ' ignored. For example, with Anzeige = Access, 0 selects the Access tab and 1 does
            ' nothing.
            If value >= 0 And value < TabControl1.TabCount Then
                TabControl1.SelectedIndex = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Setzt das Element zurück, um es so noch einmal konfigurieren zu müssen.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        'SQL
        cbSQLSrvs.Items.Clear()
        cbSQLSrvs.Text = ""
        cbDataBases.Items.Clear()
        cbDataBases.Text = ""

        'Access
        ASB = New OleDbConnectionStringBuilder
        ' New builders drop every key the old ones held, including login data. The next build
        ' starts only from what the fields contain at that point.
        CSB = New SqlConnectionStringBuilder
        sSQLConnectionString = ""
    End Sub

    ''' <summary>
    ''' Setzt die Datenbank-liste zurück, damit Bei Wechsel des SQL-Servers eine 
    ''' Neue ausgewählt werden kann. Andernfalls würde die Voreinstellung zu 
    ''' Fehlern führen.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cbSQLSrvs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSQLSrvs.SelectedIndexChanged
        cbDataBases.Items.Clear()
        cbDataBases.Text = ""
    End Sub

    ''' <summary>
    ''' Setzt die Datenbank-liste zurück, damit Bei Wechsel des SQL-Servers eine 
    ''' Neue ausgewählt werden kann. Andernfalls würde die Voreinstellung zu 
    ''' Fehlern führen.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cbSQLSrvs_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSQLSrvs.TextChanged
        ' TextChanged fires on each typed character, so the database list is emptied while a
        ' server name is typed. It is refilled at the next drop-down.
        cbDataBases.Items.Clear()
        cbDataBases.Text = ""
    End Sub

#End Region

End Class
