<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UConnDiag
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cbDataBases = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tbPW = New System.Windows.Forms.TextBox()
        Me.tbID = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.radSQL = New System.Windows.Forms.RadioButton()
        Me.radWin = New System.Windows.Forms.RadioButton()
        Me.btnGetSQLSrvs = New System.Windows.Forms.Button()
        Me.cbSQLSrvs = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpSQL = New System.Windows.Forms.TabPage()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.tpACC = New System.Windows.Forms.TabPage()
        Me.tbDB = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnACCDB = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.radKeine = New System.Windows.Forms.RadioButton()
        Me.tbACCPW = New System.Windows.Forms.TextBox()
        Me.radMit = New System.Windows.Forms.RadioButton()
        Me.tbACCID = New System.Windows.Forms.TextBox()
        Me.ofdACC = New System.Windows.Forms.OpenFileDialog()
        Me.TabControl1.SuspendLayout()
        Me.tpSQL.SuspendLayout()
        Me.tpACC.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbDataBases
        '
        Me.cbDataBases.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbDataBases.FormattingEnabled = True
        Me.cbDataBases.Location = New System.Drawing.Point(79, 81)
        Me.cbDataBases.Name = "cbDataBases"
        Me.cbDataBases.Size = New System.Drawing.Size(209, 21)
        Me.cbDataBases.TabIndex = 35
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(-1, 58)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 13)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Passwort"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(-1, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 13)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "Anmeldename"
        '
        'tbPW
        '
        Me.tbPW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbPW.Enabled = False
        Me.tbPW.Location = New System.Drawing.Point(79, 55)
        Me.tbPW.Name = "tbPW"
        Me.tbPW.Size = New System.Drawing.Size(209, 20)
        Me.tbPW.TabIndex = 32
        Me.tbPW.UseSystemPasswordChar = True
        '
        'tbID
        '
        Me.tbID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbID.Enabled = False
        Me.tbID.Location = New System.Drawing.Point(79, 29)
        Me.tbID.Name = "tbID"
        Me.tbID.Size = New System.Drawing.Size(209, 20)
        Me.tbID.TabIndex = 31
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(-1, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Datenbank"
        '
        'radSQL
        '
        Me.radSQL.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.radSQL.AutoSize = True
        Me.radSQL.Location = New System.Drawing.Point(294, 57)
        Me.radSQL.Name = "radSQL"
        Me.radSQL.Size = New System.Drawing.Size(136, 17)
        Me.radSQL.TabIndex = 29
        Me.radSQL.Text = "SQL-Server Anmeldung"
        Me.radSQL.UseVisualStyleBackColor = True
        '
        'radWin
        '
        Me.radWin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.radWin.AutoSize = True
        Me.radWin.Checked = True
        Me.radWin.Location = New System.Drawing.Point(294, 30)
        Me.radWin.Name = "radWin"
        Me.radWin.Size = New System.Drawing.Size(125, 17)
        Me.radWin.TabIndex = 28
        Me.radWin.TabStop = True
        Me.radWin.Text = "Windows Anmeldung"
        Me.radWin.UseVisualStyleBackColor = True
        '
        'btnGetSQLSrvs
        '
        Me.btnGetSQLSrvs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGetSQLSrvs.Location = New System.Drawing.Point(294, 2)
        Me.btnGetSQLSrvs.Name = "btnGetSQLSrvs"
        Me.btnGetSQLSrvs.Size = New System.Drawing.Size(136, 21)
        Me.btnGetSQLSrvs.TabIndex = 27
        Me.btnGetSQLSrvs.Text = "Suche starten"
        Me.btnGetSQLSrvs.UseVisualStyleBackColor = True
        '
        'cbSQLSrvs
        '
        Me.cbSQLSrvs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbSQLSrvs.FormattingEnabled = True
        Me.cbSQLSrvs.Location = New System.Drawing.Point(79, 2)
        Me.cbSQLSrvs.Name = "cbSQLSrvs"
        Me.cbSQLSrvs.Size = New System.Drawing.Size(209, 21)
        Me.cbSQLSrvs.TabIndex = 26
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(-1, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "SQL-Server"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpSQL)
        Me.TabControl1.Controls.Add(Me.tpACC)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(439, 131)
        Me.TabControl1.TabIndex = 36
        '
        'tpSQL
        '
        Me.tpSQL.Controls.Add(Me.btnReset)
        Me.tpSQL.Controls.Add(Me.Label3)
        Me.tpSQL.Controls.Add(Me.cbDataBases)
        Me.tpSQL.Controls.Add(Me.cbSQLSrvs)
        Me.tpSQL.Controls.Add(Me.Label6)
        Me.tpSQL.Controls.Add(Me.btnGetSQLSrvs)
        Me.tpSQL.Controls.Add(Me.Label5)
        Me.tpSQL.Controls.Add(Me.radWin)
        Me.tpSQL.Controls.Add(Me.tbPW)
        Me.tpSQL.Controls.Add(Me.radSQL)
        Me.tpSQL.Controls.Add(Me.tbID)
        Me.tpSQL.Controls.Add(Me.Label4)
        Me.tpSQL.Location = New System.Drawing.Point(4, 22)
        Me.tpSQL.Name = "tpSQL"
        Me.tpSQL.Padding = New System.Windows.Forms.Padding(3)
        Me.tpSQL.Size = New System.Drawing.Size(431, 105)
        Me.tpSQL.TabIndex = 0
        Me.tpSQL.Text = "SQL"
        Me.tpSQL.UseVisualStyleBackColor = True
        '
        'btnReset
        '
        Me.btnReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReset.Location = New System.Drawing.Point(294, 81)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(136, 21)
        Me.btnReset.TabIndex = 36
        Me.btnReset.Text = "Zurücksetzen"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'tpACC
        '
        Me.tpACC.Controls.Add(Me.tbDB)
        Me.tpACC.Controls.Add(Me.Label1)
        Me.tpACC.Controls.Add(Me.Label2)
        Me.tpACC.Controls.Add(Me.btnACCDB)
        Me.tpACC.Controls.Add(Me.Label7)
        Me.tpACC.Controls.Add(Me.radKeine)
        Me.tpACC.Controls.Add(Me.tbACCPW)
        Me.tpACC.Controls.Add(Me.radMit)
        Me.tpACC.Controls.Add(Me.tbACCID)
        Me.tpACC.Location = New System.Drawing.Point(4, 22)
        Me.tpACC.Name = "tpACC"
        Me.tpACC.Padding = New System.Windows.Forms.Padding(3)
        Me.tpACC.Size = New System.Drawing.Size(431, 105)
        Me.tpACC.TabIndex = 1
        Me.tpACC.Text = "Access"
        Me.tpACC.UseVisualStyleBackColor = True
        '
        'tbDB
        '
        Me.tbDB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbDB.Location = New System.Drawing.Point(80, 3)
        Me.tbDB.Name = "tbDB"
        Me.tbDB.Size = New System.Drawing.Size(209, 20)
        Me.tbDB.TabIndex = 46
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(0, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "Datenbank"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(0, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "Passwort"
        '
        'btnACCDB
        '
        Me.btnACCDB.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnACCDB.Location = New System.Drawing.Point(295, 2)
        Me.btnACCDB.Name = "btnACCDB"
        Me.btnACCDB.Size = New System.Drawing.Size(136, 21)
        Me.btnACCDB.TabIndex = 38
        Me.btnACCDB.Text = "Datenbank wählen"
        Me.btnACCDB.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(0, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 13)
        Me.Label7.TabIndex = 44
        Me.Label7.Text = "Anmeldename"
        '
        'radKeine
        '
        Me.radKeine.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.radKeine.AutoSize = True
        Me.radKeine.Checked = True
        Me.radKeine.Location = New System.Drawing.Point(295, 30)
        Me.radKeine.Name = "radKeine"
        Me.radKeine.Size = New System.Drawing.Size(107, 17)
        Me.radKeine.TabIndex = 39
        Me.radKeine.TabStop = True
        Me.radKeine.Text = "keine Anmeldung"
        Me.radKeine.UseVisualStyleBackColor = True
        '
        'tbACCPW
        '
        Me.tbACCPW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbACCPW.Enabled = False
        Me.tbACCPW.Location = New System.Drawing.Point(80, 55)
        Me.tbACCPW.Name = "tbACCPW"
        Me.tbACCPW.Size = New System.Drawing.Size(209, 20)
        Me.tbACCPW.TabIndex = 43
        Me.tbACCPW.UseSystemPasswordChar = True
        '
        'radMit
        '
        Me.radMit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.radMit.AutoSize = True
        Me.radMit.Location = New System.Drawing.Point(295, 57)
        Me.radMit.Name = "radMit"
        Me.radMit.Size = New System.Drawing.Size(94, 17)
        Me.radMit.TabIndex = 40
        Me.radMit.Text = "mit Anmeldung"
        Me.radMit.UseVisualStyleBackColor = True
        '
        'tbACCID
        '
        Me.tbACCID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbACCID.Enabled = False
        Me.tbACCID.Location = New System.Drawing.Point(80, 29)
        Me.tbACCID.Name = "tbACCID"
        Me.tbACCID.Size = New System.Drawing.Size(209, 20)
        Me.tbACCID.TabIndex = 42
        '
        'ofdACC
        '
        Me.ofdACC.Filter = "Access-Datenbank |*.mdb"
        '
        'UConnDiag
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "UConnDiag"
        Me.Size = New System.Drawing.Size(439, 131)
        Me.TabControl1.ResumeLayout(False)
        Me.tpSQL.ResumeLayout(False)
        Me.tpSQL.PerformLayout()
        Me.tpACC.ResumeLayout(False)
        Me.tpACC.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cbDataBases As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbPW As System.Windows.Forms.TextBox
    Friend WithEvents tbID As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents radSQL As System.Windows.Forms.RadioButton
    Friend WithEvents radWin As System.Windows.Forms.RadioButton
    Friend WithEvents btnGetSQLSrvs As System.Windows.Forms.Button
    Friend WithEvents cbSQLSrvs As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpSQL As System.Windows.Forms.TabPage
    Friend WithEvents tpACC As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnACCDB As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents radKeine As System.Windows.Forms.RadioButton
    Friend WithEvents tbACCPW As System.Windows.Forms.TextBox
    Friend WithEvents radMit As System.Windows.Forms.RadioButton
    Friend WithEvents tbACCID As System.Windows.Forms.TextBox
    Friend WithEvents tbDB As System.Windows.Forms.TextBox
    Friend WithEvents ofdACC As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnReset As System.Windows.Forms.Button

End Class
