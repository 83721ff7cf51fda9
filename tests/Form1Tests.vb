''' <summary>
''' Each job through Form1 as the program starts it, on a new copy of the sample database
''' (src/Customers.sql) in a folder of its own, which becomes the current directory.
''' </summary>
Public Class Form1Tests

  Private Shared Function OpenForm(Optional ByVal sql As String = "") As Form1
    ' Every call gets a new random temp folder as the current directory, so the relative Data
    ' Source below creates a fresh database file and no test sees another test's edits.
    Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    Using connection = DbProviderFactories.GetFactory("Mono.Data.Sqlite").CreateConnection()
      connection.ConnectionString = "Data Source=customers.db"
      connection.Open()
      Dim command = connection.CreateCommand()
      ' The script is read from the test output folder, not the temp folder, and the extra SQL is
      ' appended so it runs after the sample rows exist; for example, "DELETE FROM Customers;"
      ' leaves the table empty.
      command.CommandText = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Customers.sql")) & sql
      command.ExecuteNonQuery()
    End Using
    Dim form As New Form1
    form.Show()
    ' Processes the messages queued by Show so the form is fully displayed before the asserts run.
    Application.DoEvents()
    Return form
  End Function

  Private Shared Function Names(ByVal form As Form1) As String
    ' The names are joined by single spaces, so three empty editors give two spaces, which is what
    ' the empty-table test expects.
    Return String.Join(" ", form.TextEdit1.Text, form.TextEdit2.Text, form.TextEdit3.Text)
  End Function

  Private Shared Sub Click(ByVal form As Form1, ByVal button As String)
    ' The toolbar is the first control in the top dock control, and its captions drop "Move";
    ' Single throws if no button or more than one button has that caption.
    CType(form.barDockControlTop.Controls(0), ToolStrip).Items.Cast(Of ToolStripItem)().Single(Function(i) i.Text = button).PerformClick()
  End Sub

  <Fact>
  Public Sub OpensWithHeaderEditorsAndListColumns()
    Using form = OpenForm()
      Assert.True(form.Visible)
      Assert.Equal("DevExpress Wrapper", form.GradientFormHeader1.Title)
      Assert.NotNull(form.GradientFormHeader1.HeaderImage)
      Assert.Equal("Customer Name", form.GroupControl1.Text)
      Assert.Equal({"Customer Name", "Customer Address"}, form.EnhancedList1.Columns.Cast(Of ColumnHeader)().Select(Function(c) c.Text))
    End Using
  End Sub

  <Fact>
  Public Sub ShowsTheFirstCustomersNames()
    Using form = OpenForm()
      Assert.Equal("Ann Marie Baker", Names(form))
    End Using
  End Sub

  <Fact>
  Public Sub OpensEmptyOnAnEmptyTable()
    Using form = OpenForm("DELETE FROM Customers;")
      Assert.Equal("  ", Names(form))
      ' An index of -1 means no phone type is selected.
      Assert.Equal(-1, form.ComboBoxEdit1.SelectedIndex)
      Assert.Empty(form.EnhancedList1.Items)
    End Using
  End Sub

  <Fact>
  Public Sub ComboListsPhoneTypesAndWritesTheChoiceBack()
    Using form = OpenForm()
      Assert.Equal({"Home", "Work", "Pager", "Mobile"}, form.ComboBoxEdit1.Items.Cast(Of Object)().Select(Function(i) i.ToString()))
      Assert.Equal(PhoneType.Home, form.ComboBoxEdit1.SelectedItem)
      form.ComboBoxEdit1.SelectedItem = PhoneType.Pager
      Assert.Equal(PhoneType.Pager, form.CustomersBO1.cust_PhoneDayType)
    End Using
  End Sub

  <Fact>
  Public Sub ListsCustomersGroupedByPhoneType()
    Using form = OpenForm()
      Dim rows = form.EnhancedList1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Group.Header & ": " & i.Text & " | " & i.SubItems(1).Text & " | " & i.ImageIndex)
      Assert.Equal({"Home: Baker, Ann | 12 Oak Street | 0", "Work: Dunn, Carl | 4 Mill Lane | 0", "Work: Fisher, Eva | 88 Hill Road | 0", "Mobile: Hart, Gus | 7 Lake View | 0"}, rows)
      ' Four rows fall into three groups because the two Work rows share one group, which is
      ' reused by header text.
      Assert.Equal(3, form.EnhancedList1.Groups.Count)
    End Using
  End Sub

  <Fact>
  Public Sub ToolbarMovesWithinTheRowsAndTheEditorsFollow()
    Using form = OpenForm()
      Click(form, "Next")
      Assert.Equal("Carl James Dunn", Names(form))
      Assert.Equal(PhoneType.Work, form.ComboBoxEdit1.SelectedItem)
      Click(form, "Last")
      ' Next on the last row must leave Gus in place, and Previous on the first row must leave
      ' Ann, so both ends are checked.
      Click(form, "Next")
      Assert.Equal("Gus Lee Hart", Names(form))
      Click(form, "First")
      Click(form, "Previous")
      Assert.Equal("Ann Marie Baker", Names(form))
    End Using
  End Sub

  <Fact>
  Public Sub ToolbarSavesAndUndoes()
    Using form = OpenForm()
      ' Setting Text pushes the value into CustomersBO1 through the editor's binding.
      form.TextEdit3.Text = "Baxter"
      Click(form, "Save")
      ' A separate business object rereads the database, which shows that Save reached the file
      ' and not just the in-memory table.
      Dim reread As New CustomersBO
      reread.FillTop100()
      Assert.Equal("Baxter", reread.cust_LastName)
      form.TextEdit3.Text = "Brown"
      ' Undo must drop the unsaved "Brown" and restore the last saved value in both the editor and
      ' the business object.
      Click(form, "Undo")
      Assert.Equal("Baxter", form.TextEdit3.Text)
      Assert.Equal("Baxter", form.CustomersBO1.cust_LastName)
    End Using
  End Sub

End Class
