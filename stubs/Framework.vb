' Stand-in for the outside application framework, which no registry serves: only the types and members
' that src/ names, built on Windows Forms and ADO.NET. A business object reads its table through the
' connection string named "DataSource" in the program's config, with that entry's provider.

Namespace MicroFour.StrataFrame.Business

  ''' <summary>A business object: the rows of one query, a current row, and their edits.</summary>
  Public Class BusinessLayer
    Inherits Component

    Public ParentContainer As ContainerControl
    Public SynchronizingObject As ISynchronizeInvoke
    ''' <summary>Raised when the current row or its values change as a whole.</summary>
    Public Event Navigated As EventHandler
    Private _table As New DataTable
    Private _adapter As DbDataAdapter
    Private _index As Integer

    Public Sub New()
    End Sub

    Public Sub New(ByVal container As IContainer)
      container.Add(Me)
    End Sub

    Public ReadOnly Property Count() As Integer
      Get
        Return _table.Rows.Count
      End Get
    End Property

    ''' <summary>A field of the current row; Nothing where there is no row or no value.</summary>
    Default Public Property Item(ByVal fieldName As String) As Object
      Get
        If _index >= Count OrElse IsDBNull(_table.Rows(_index)(fieldName)) Then Return Nothing
        Return _table.Rows(_index)(fieldName)
      End Get
      Set(ByVal value As Object)
        If _index < Count Then _table.Rows(_index)(fieldName) = value
      End Set
    End Property

    Public Property CurrentRowIndex() As Integer
      Get
        Return _index
      End Get
      Set(ByVal value As Integer)
        _index = Math.Max(0, Math.Min(value, Count - 1))
        RaiseEvent Navigated(Me, EventArgs.Empty)
      End Set
    End Property

    Protected Sub FillDataTable(ByVal sql As String)
      Dim settings = ConfigurationManager.ConnectionStrings("DataSource")
      Dim factory = DbProviderFactories.GetFactory(settings.ProviderName)
      Dim connection = factory.CreateConnection()
      connection.ConnectionString = settings.ConnectionString
      _adapter = factory.CreateDataAdapter()
      _adapter.SelectCommand = connection.CreateCommand()
      _adapter.SelectCommand.CommandText = sql
      Dim builder = factory.CreateCommandBuilder()
      builder.DataAdapter = _adapter
      _adapter.UpdateCommand = builder.GetUpdateCommand()
      _table = New DataTable
      _adapter.Fill(_table)
      CurrentRowIndex = 0
    End Sub

    Public Sub MoveFirst()
      CurrentRowIndex = 0
    End Sub

    Public Sub MovePrevious()
      CurrentRowIndex -= 1
    End Sub

    Public Sub MoveNext()
      CurrentRowIndex += 1
    End Sub

    Public Sub MoveLast()
      CurrentRowIndex = Count - 1
    End Sub

    ''' <summary>Writes the edited rows back to the database.</summary>
    Public Sub Save()
      ' This stub writes every changed row straight through the adapter and returns nothing,
      ' whereas StrataFrame's Save is a function that returns a SaveUndoResult.
      _adapter.Update(_table)
    End Sub

    ''' <summary>Puts back the values that were last read or saved.</summary>
    Public Sub Undo()
      _table.RejectChanges()
      CurrentRowIndex = _index
    End Sub
  End Class

End Namespace

Namespace MicroFour.StrataFrame.UI

  Public Enum ListPopulationType
    EnumPopulation
  End Enum

  Public Enum ListViewColumnPopulationType
    FormattedString
  End Enum

  Public Class ListViewPopulationColumn
    Public FormatString As String
    Public PopulationType As ListViewColumnPopulationType
  End Class

  Public Class ListViewPopulationSettings
    Public BusinessObjectType, DropDownFormatString, FormatString, MethodToExecute, ValueMember As String
    Public ReadOnly DisplayFieldNames As New List(Of String)
    Public ReadOnly FormatColumns As New List(Of ListViewPopulationColumn)
  End Class

End Namespace

Namespace MicroFour.StrataFrame.UI.Windows.Forms

  Public Class StandardForm
    Inherits Form

    Public PrimaryBusinessObject As BusinessLayer
  End Class

  Public Class Label
    Inherits System.Windows.Forms.Label

    Public IgnoreManageReadOnlyState As Boolean
    Public ParentContainer As ContainerControl
  End Class

End Namespace

Namespace MicroFour.StrataFrame.UI.Windows.Forms.DevEx

  Friend Module TypeFinder
    ''' <summary>The type of this full name in any loaded assembly, the program's own among them.</summary>
    Function FindType(ByVal fullName As String) As Type
      Return AppDomain.CurrentDomain.GetAssemblies().Select(Function(a) a.GetType(fullName)).First(Function(t) t IsNot Nothing)
    End Function
  End Module

  Public Class GradientFormHeader
    Inherits Control

    Public DetailText, PropertyToLocalize, Title As String
    Public HeaderImage As Image
    Public ParentContainer As ContainerControl

    Public Sub New(ByVal container As IContainer)
      container.Add(Me)
      ResizeRedraw = True
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
      Using back As New LinearGradientBrush(ClientRectangle, Color.White, Color.SteelBlue, 0.0F), titleFont As New Font(Font.FontFamily, 12, FontStyle.Bold)
        e.Graphics.FillRectangle(back, ClientRectangle)
        e.Graphics.DrawString(Title, titleFont, Brushes.Black, 8, 6)
        e.Graphics.DrawString(DetailText, Font, Brushes.Black, New RectangleF(16, 28, Width - 80, Height - 28))
      End Using
      If HeaderImage IsNot Nothing Then e.Graphics.DrawImage(HeaderImage, Width - 56, 6, 48, 48)
    End Sub
  End Class

  Public Class GroupControl
    Inherits GroupBox
    Implements ISupportInitialize

    Public ParentContainer As ContainerControl

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
  End Class

  ''' <summary>A text box showing the BindingField property of its BusinessObject's current row.</summary>
  Public Class TextEdit
    Inherits TextBox

    ''' <summary>
    ''' This stub's TextEdit is a Windows Forms TextBox that copies values through late-bound
    ''' CallByName on each Navigated event and text change, whereas StrataFrame's DevEx TextEdit
    ''' derives from the DevExpress TextEdit editor.
    ''' </summary>
    Public BindingField As String
    Public BusinessObjectEvaluated As Boolean
    Public ReadOnly Properties As New RepositoryItem
    Public WithEvents BusinessObject As BusinessLayer

    Private Sub ShowValue() Handles BusinessObject.Navigated
      Text = CStr(CallByName(BusinessObject, BindingField, CallType.Get))
    End Sub

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
      MyBase.OnTextChanged(e)
      If BusinessObject IsNot Nothing AndAlso CStr(CallByName(BusinessObject, BindingField, CallType.Get)) <> Text Then
        CallByName(BusinessObject, BindingField, CallType.Let, Text)
      End If
    End Sub
  End Class

  ''' <summary>A drop-down list of an enum's values, bound like TextEdit.</summary>
  Public Class ComboBoxEdit
    Inherits ComboBox

    Public BindingField, PopulationEnumName As String
    Public BusinessObjectEvaluated As Boolean
    Public ParentContainer As ContainerControl
    Public PopulationType As ListPopulationType
    Public ReadOnly Properties As RepositoryItem
    Public WithEvents BusinessObject As BusinessLayer

    Public Sub New()
      DropDownStyle = ComboBoxStyle.DropDownList
      Properties = New RepositoryItem(AddressOf Populate)
    End Sub

    Private Sub Populate()
      If PopulationType = ListPopulationType.EnumPopulation Then
        Items.AddRange([Enum].GetValues(FindType(PopulationEnumName)).Cast(Of Object)().ToArray())
      End If
    End Sub

    Private Sub ShowValue() Handles BusinessObject.Navigated
      SelectedItem = If(BusinessObject.Count = 0, Nothing, CallByName(BusinessObject, BindingField, CallType.Get))
    End Sub

    Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
      MyBase.OnSelectedIndexChanged(e)
      If SelectedItem IsNot Nothing AndAlso Not SelectedItem.Equals(CallByName(BusinessObject, BindingField, CallType.Get)) Then
        CallByName(BusinessObject, BindingField, CallType.Let, SelectedItem)
      End If
    End Sub
  End Class

  Public Class EnhancedRowPopulatingEventArgs
    Inherits EventArgs

    Public BusinessObject As BusinessLayer
    Public ImageIndex As Integer = -1
    Public UseGroup As Boolean
    Public GroupHeaderText As String
  End Class

  ''' <summary>
  ''' A list that fills itself from PopulationDataSourceSettings: one row for each row of its own
  ''' business object, a cell for each FormatColumns entry, under the columns of its MainView.
  ''' </summary>
  Public Class EnhancedList
    Inherits ListView
    Implements ISupportInitialize

    ''' <summary>
    ''' StrataFrame's EnhancedList shows its rows in a DevExpress grid driven by MainView, whereas
    ''' this stub is a ListView that reads MainView only for column captions and order.
    ''' </summary>
    Public Event RowPopulating(ByVal e As EnhancedRowPopulatingEventArgs)
    Public ListImageCollection As ImageCollection
    Public MainView As GridView
    Public ParentContainer As ContainerControl
    Public PopulationDataSourceSettings As ListViewPopulationSettings
    Public ReadOnly ViewCollection As New List(Of BaseView)

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
      View = System.Windows.Forms.View.Details
      FullRowSelect = True
      SmallImageList = ListImageCollection.Images
      For Each column In MainView.Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex)
        Columns.Add(column.Caption, Width \ MainView.Columns.Count - 2)
      Next
      Requery()
    End Sub

    ''' <summary>Runs MethodToExecute ("Name;arg,arg") on a new business object and lists its rows.</summary>
    Public Sub Requery()
      Dim settings = PopulationDataSourceSettings
      Dim bo = CType(Activator.CreateInstance(FindType(settings.BusinessObjectType)), BusinessLayer)
      Dim method = settings.MethodToExecute.Split(";"c)
      CallByName(bo, method(0), CallType.Method, method(1).Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries))
      Items.Clear()
      Groups.Clear()
      For index = 0 To bo.Count - 1
        bo.CurrentRowIndex = index
        Dim e As New EnhancedRowPopulatingEventArgs With {.BusinessObject = bo}
        RaiseEvent RowPopulating(e)
        Dim values = settings.DisplayFieldNames.Select(Function(f) CallByName(bo, f, CallType.Get)).ToArray()
        Dim item As New ListViewItem(settings.FormatColumns.Select(Function(c) String.Format(c.FormatString, values)).ToArray(), e.ImageIndex)
        If e.UseGroup Then item.Group = If(Groups(e.GroupHeaderText), Groups.Add(e.GroupHeaderText, e.GroupHeaderText))
        Items.Add(item)
      Next
    End Sub
  End Class

  ''' <summary>The maintenance toolbar, in the top dock control, working on Form's PrimaryBusinessObject.</summary>
  Public Class MaintenanceFormBarManager
    Inherits Component
    Implements ISupportInitialize

    Public ReadOnly DockControls As New List(Of Control)
    Public Form As StandardForm
    Public MaxItemId As Integer
    Public ParentContainer As ContainerControl

    Public Sub New(ByVal container As IContainer)
      container.Add(Me)
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
      Dim bar As New ToolStrip With {.Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden}
      ' This stub builds a plain ToolStrip with just these six commands, whereas StrataFrame's
      ' maintenance toolbar is a DevExpress bar that also offers commands such as New, Edit and
      ' Delete.
      For Each method In {"MoveFirst", "MovePrevious", "MoveNext", "MoveLast", "Save", "Undo"}
        bar.Items.Add(method.Replace("Move", ""), Nothing, Sub() CallByName(Form.PrimaryBusinessObject, method, CallType.Method))
      Next
      DockControls.First(Function(d) d.Dock = DockStyle.Top).Controls.Add(bar)
    End Sub
  End Class

End Namespace
