<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>UConnDiag in a shown Form, against the stand-in SQL Server on loopback.</summary>
Public Class UConnDiagTests
    Implements IDisposable

    ''' <summary>
    ''' The server listens on the fixed port 1433 with the single login sa and the databases Stamm
    ''' and SysPara. A new one is started for each test. Because every test uses that same port,
    ''' test parallelization is turned off for the assembly.
    ''' </summary>
    Private ReadOnly server As New SqlServerStandIn.Server(1433, New Dictionary(Of String, String) From {{"sa", "geheim"}}, {"Stamm", "SysPara"})
    Private ReadOnly diag As New UConnDiag
    Private ReadOnly form As Form
    ''' <summary>
    ''' Each connection string the control raises is appended here in order, so a test can read all
    ''' of them, or only the last one after a chain of edits.
    ''' </summary>
    Private ReadOnly sql As New List(Of String)
    Private ReadOnly access As New List(Of String)

    ''' <summary>
    ''' The handlers are attached before the control is shown, so a string raised while the form
    ''' loads is also recorded.
    ''' </summary>
    Public Sub New()
        server.Start()
        AddHandler diag.SQLConnectionStringCreated, Sub(s) sql.Add(s)
        AddHandler diag.AccConnectionStringCreated, Sub(s) access.Add(s)
        form = ShowInForm(diag)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The form goes first, so the control is torn down while the server it may still be
        ' connected to is running.
        form.Dispose()
        server.Dispose()
    End Sub

    ''' <summary>
    ''' Searches every nested control, including those on tab pages. Single throws when the name is
    ''' absent or appears twice, so a renamed control fails the test at once.
    ''' </summary>
    Private Function Find(Of T As Control)(ByVal name As String) As T
        Return CType(diag.Controls.Find(name, True).Single(), T)
    End Function

    Private Function DropDownDatabases() As List(Of String)
        ' Raising the protected OnDropDown is what makes the control fetch the database list. The
        ' helper returns the message-box texts gathered during that call; an empty result means
        ' the fetch showed no error.
        Return MessageBoxesDuring(Sub() Raise(Find(Of ComboBox)("cbDataBases"), "OnDropDown", EventArgs.Empty))
    End Function

    ''' <summary>
    ''' Sets only the server, the SQL-login radio, the user and the password. No database is chosen,
    ''' so no connection string is raised yet.
    ''' </summary>
    Private Sub SqlLogin(ByVal serverName As String, ByVal password As String)
        Find(Of ComboBox)("cbSQLSrvs").Text = serverName
        Find(Of RadioButton)("radSQL").Checked = True
        Find(Of TextBox)("tbID").Text = "sa"
        Find(Of TextBox)("tbPW").Text = password
    End Sub

    ''' <summary>Runs action; the file dialog it opens gets fileName typed in and Open clicked.</summary>
    Private Shared Sub ChooseFileDuring(ByVal fileName As String, ByVal action As Action)
        ' The file dialog is modal, so action blocks until the dialog closes. A UI-thread timer
        ' that fires every 50 ms is what reaches into the dialog while it is open.
        Dim chooser As New Timer With {.Interval = 50}
        AddHandler chooser.Tick,
            Sub()
                ' ToList copies the open forms first, so clicking Open, which closes the dialog,
                ' cannot disturb the enumeration.
                For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "DialogForm").ToList()
                    ' The timer is stopped before acting, so a later tick cannot try to fill in a
                    ' dialog that is already closing.
                    chooser.Stop()
                    ' The exact-type check skips ComboBox subclasses, and the DropDown style picks
                    ' the editable box that takes a typed file name.
                    dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                    Raise(dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open"), "OnClick", EventArgs.Empty)
                Next
            End Sub
        chooser.Start()
        Try
            action()
        Finally
            ' Runs even when action throws, so the timer can never tick into a later test.
            chooser.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SearchListsTheAnsweringServersAndOpensTheList()
        Dim servers As ComboBox = Find(Of ComboBox)("cbSQLSrvs")
        ' After the search the list holds only the server that answered, the drop-down is open,
        ' and the button text is back to its idle caption.
        Find(Of Button)("btnGetSQLSrvs").PerformClick()
        Assert.Equal({server.Name}, servers.Items.Cast(Of String)())
        Assert.True(servers.DroppedDown)
        Assert.Equal("Suche starten", Find(Of Button)("btnGetSQLSrvs").Text)
    End Sub

    <Fact>
    Public Sub DatabaseListLogsInWithSqlLoginOrShowsTheError()
        Dim databases As ComboBox = Find(Of ComboBox)("cbDataBases")
        SqlLogin(server.Name, "geheim")
        Assert.Empty(DropDownDatabases())
        ' The list keeps the server's order: Stamm, then SysPara.
        Assert.Equal({"Stamm", "SysPara"}, databases.Items.Cast(Of String)())
        ' The list's connection is given back, so the next drop-down opens no other one.
        Dim opened As Integer = server.Connections
        DropDownDatabases()
        Assert.Equal(opened, server.Connections)

        ' With the wrong password, exactly one message appears, carrying the server's login error.
        ' The items from the earlier successful fetch are cleared rather than kept.
        SqlLogin(server.Name, "falsch")
        Assert.StartsWith("Login failed for user 'sa'.", DropDownDatabases().Single())
        Assert.Empty(databases.Items)

        ' "host,port" form: nothing listens on port 1, so the fetch ends in one message and an
        ' empty list.
        SqlLogin("127.0.0.1,1", "geheim")
        Assert.Single(DropDownDatabases())
        Assert.Empty(databases.Items)

        ' Windows login: Mono's client fails before it reaches the server.
        Find(Of ComboBox)("cbSQLSrvs").Text = server.Name
        Find(Of RadioButton)("radWin").Checked = True
        Assert.Single(DropDownDatabases())
        Assert.Empty(databases.Items)
    End Sub

    <Fact>
    Public Sub PickingADatabaseRaisesTheSqlConnectionString()
        SqlLogin(server.Name, "geheim")
        DropDownDatabases()
        ' Index 1 is SysPara. Selecting it raises exactly one string, and that string carries the
        ' chosen catalog.
        Find(Of ComboBox)("cbDataBases").SelectedIndex = 1
        Assert.Equal({"Data Source=127.0.0.1;Initial Catalog=SysPara;Integrated Security=False;User ID=sa;Password=geheim"}, sql)
        ' The property returns the same text that the event delivered.
        Assert.Equal(sql(0), diag.SQLConnectionString)

        ' A Windows login drops the SQL login.
        Find(Of RadioButton)("radWin").Checked = True
        ' Once Windows login is checked, the next selection builds the string with Integrated
        ' Security=True and no User ID or Password.
        Find(Of ComboBox)("cbDataBases").SelectedIndex = 0
        Assert.Equal("Data Source=127.0.0.1;Initial Catalog=Stamm;Integrated Security=True", sql.Last())

        ' Another server is asked for its own list, without the database picked on the first.
        Using other As New SqlServerStandIn.Server(1435, New Dictionary(Of String, String) From {{"sa", "geheim"}}, {"Kasse"})
            other.Start()
            SqlLogin(other.Name, "geheim")
            Assert.Empty(DropDownDatabases())
            ' The list is rebuilt from the new server alone: only Kasse, nothing left over from
            ' the first server.
            Assert.Equal({"Kasse"}, Find(Of ComboBox)("cbDataBases").Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub SqlConnectionStringFillsTheFieldsForEitherLogin()
        ' A string with no Integrated Security key is read back as an SQL login, and every part
        ' lands in its field.
        diag.SQLConnectionString = "Data Source=srv;Initial Catalog=Stamm;User ID=u;Password=p"
        Assert.Equal("srv", Find(Of ComboBox)("cbSQLSrvs").Text)
        Assert.True(Find(Of RadioButton)("radSQL").Checked)
        Assert.Equal("u", Find(Of TextBox)("tbID").Text)
        Assert.Equal("p", Find(Of TextBox)("tbPW").Text)
        Assert.Equal("Stamm", Find(Of ComboBox)("cbDataBases").Text)

        ' Integrated Security=True switches to Windows login and disables the user field.
        diag.SQLConnectionString = "Data Source=other;Initial Catalog=SysPara;Integrated Security=True"
        Assert.True(Find(Of RadioButton)("radWin").Checked)
        Assert.False(Find(Of TextBox)("tbID").Enabled)
        Assert.Equal("SysPara", Find(Of ComboBox)("cbDataBases").Text)
    End Sub

    <Fact>
    Public Sub AccessTabBuildsTheJetStringWithAndWithoutLogin()
        ' A random name in the temp folder, with an empty file written so a file of that name
        ' exists when the dialog opens it.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName() & ".mdb")
        IO.File.WriteAllText(file, "")
        ' Showing the Access tab makes btnACCDB visible. PerformClick on a button does nothing
        ' while the button cannot be selected.
        diag.viewTabIndex = 1
        ChooseFileDuring(file, Sub() Find(Of Button)("btnACCDB").PerformClick())
        ' The file is only needed while the dialog runs; the assertion checks the string alone.
        IO.File.Delete(file)
        Assert.Equal("Provider=Microsoft.Jet.Oledb.4.0;Data Source=" & file, access.Last())

        ' Typing a path directly raises a new string without the dialog.
        Find(Of TextBox)("tbDB").Text = "/daten/stamm.mdb"
        Assert.Equal("Provider=Microsoft.Jet.Oledb.4.0;Data Source=/daten/stamm.mdb", access.Last())
        ' With login chosen, each of the three edits raises a string; only the last one, with both
        ' ID and password, is the complete form.
        Find(Of RadioButton)("radMit").Checked = True
        Find(Of TextBox)("tbACCID").Text = "admin"
        Find(Of TextBox)("tbACCPW").Text = "pw"
        Const withLogin As String = "Provider=Microsoft.Jet.Oledb.4.0;Data Source=/daten/stamm.mdb;Persist Security Info=True;User ID=admin;Password=pw"
        Assert.Equal(withLogin, access.Last())
        Assert.Equal(withLogin, diag.AccConnectionString)

        ' Choosing no login disables the login fields and drops them from the next string, even
        ' though they still hold text.
        Find(Of RadioButton)("radKeine").Checked = True
        Assert.False(Find(Of TextBox)("tbACCID").Enabled)
        Find(Of TextBox)("tbDB").Text = "/daten/kunden.mdb"
        Assert.Equal("Provider=Microsoft.Jet.Oledb.4.0;Data Source=/daten/kunden.mdb", access.Last())
        ' Setting the property parses the string back into the path, the login choice, the ID and
        ' the password.
        diag.AccConnectionString = "Provider=Microsoft.Jet.Oledb.4.0;Data Source=/daten/syspara.mdb;Persist Security Info=True;User ID=chef;Password=geheim"
        Assert.Equal("/daten/syspara.mdb", Find(Of TextBox)("tbDB").Text)
        Assert.True(Find(Of RadioButton)("radMit").Checked)
        Assert.Equal("chef", Find(Of TextBox)("tbACCID").Text)
        Assert.Equal("geheim", Find(Of TextBox)("tbACCPW").Text)
    End Sub

    <Fact>
    Public Sub AnzeigeShowsTheChosenTabsAndResetForgetsTheStrings()
        Dim tabs As TabControl = Find(Of TabControl)("TabControl1")
        ' Only the SQL page remains. Setting viewTabIndex to 1 is then ignored, and the index
        ' stays 0.
        diag.Anzeige = UConnDiag.AnzeigeOptionen.SQL
        Assert.Equal({"tpSQL"}, tabs.TabPages.Cast(Of TabPage)().Select(Function(t) t.Name))
        diag.viewTabIndex = 1
        Assert.Equal(0, diag.viewTabIndex)
        diag.Anzeige = UConnDiag.AnzeigeOptionen.Access
        Assert.Equal({"tpACC"}, tabs.TabPages.Cast(Of TabPage)().Select(Function(t) t.Name))
        diag.Anzeige = UConnDiag.AnzeigeOptionen.SQLundAccess
        Assert.Equal({"tpSQL", "tpACC"}, tabs.TabPages.Cast(Of TabPage)().Select(Function(t) t.Name))
        diag.viewTabIndex = 1
        Assert.Equal(1, diag.viewTabIndex)
        ' A negative index is ignored, leaving the Access page selected.
        diag.viewTabIndex = -1
        Assert.Equal(1, diag.viewTabIndex)

        diag.SQLConnectionString = "Data Source=srv;Initial Catalog=Stamm;User ID=u;Password=p"
        diag.AccConnectionString = "Provider=Microsoft.Jet.Oledb.4.0;Data Source=/a.mdb;Persist Security Info=True;User ID=chef;Password=x"
        diag.viewTabIndex = 0
        ' Reset is clicked with the SQL page shown. It empties the server, the database and the
        ' SQL string. The Access string is afterwards built only from the fields set here, without
        ' the earlier login.
        Find(Of Button)("btnReset").PerformClick()
        Assert.Equal("", Find(Of ComboBox)("cbSQLSrvs").Text)
        Assert.Equal("", Find(Of ComboBox)("cbDataBases").Text)
        Assert.Equal("", diag.SQLConnectionString)
        Find(Of RadioButton)("radKeine").Checked = True
        Find(Of TextBox)("tbDB").Text = "/b.mdb"
        Assert.Equal("Provider=Microsoft.Jet.Oledb.4.0;Data Source=/b.mdb", access.Last())
    End Sub

End Class
