<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
  Inherits MicroFour.StrataFrame.UI.Windows.Forms.StandardForm

  'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim _PopulationSettings As New MicroFour.StrataFrame.UI.ListViewPopulationSettings
    Dim _NameColumn As New MicroFour.StrataFrame.UI.ListViewPopulationColumn
    Dim _AddressColumn As New MicroFour.StrataFrame.UI.ListViewPopulationColumn
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
    Me.MaintenanceFormBarManager1 = New MicroFour.StrataFrame.UI.Windows.Forms.DevEx.MaintenanceFormBarManager(Me.components)
    Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
    Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
    Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
    Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
    Me.GradientFormHeader1 = New MicroFour.StrataFrame.UI.Windows.Forms.DevEx.GradientFormHeader(Me.components)
    Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
    Me.GroupControl2 = New MicroFour.StrataFrame.UI.Windows.Forms.DevEx.GroupControl
    Me.Label4 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
    Me.ComboBoxEdit1 = New MicroFour.StrataFrame.UI.Windows.Forms.DevEx.ComboBoxEdit
    Me.CustomersBO1 = New DevExpressSample.CustomersBO(Me.components)
    Me.GroupControl1 = New MicroFour.StrataFrame.UI.Windows.Forms.DevEx.GroupControl
    Me.Label3 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
    Me.Label2 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
    Me.Label1 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
    Me.TextEdit3 = New MicroFour.StrataFrame.UI.Windows.Forms.DevEx.TextEdit
    Me.TextEdit2 = New MicroFour.StrataFrame.UI.Windows.Forms.DevEx.TextEdit
    Me.TextEdit1 = New MicroFour.StrataFrame.UI.Windows.Forms.DevEx.TextEdit
    Me.EnhancedList1 = New MicroFour.StrataFrame.UI.Windows.Forms.DevEx.EnhancedList
    Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
    Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
    Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
    Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
    CType(Me.MaintenanceFormBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelControl1.SuspendLayout()
    CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupControl2.SuspendLayout()
    CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupControl1.SuspendLayout()
    CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EnhancedList1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'MaintenanceFormBarManager1
    '
    Me.MaintenanceFormBarManager1.DockControls.Add(Me.barDockControlTop)
    Me.MaintenanceFormBarManager1.DockControls.Add(Me.barDockControlBottom)
    Me.MaintenanceFormBarManager1.DockControls.Add(Me.barDockControlLeft)
    Me.MaintenanceFormBarManager1.DockControls.Add(Me.barDockControlRight)
    Me.MaintenanceFormBarManager1.Form = Me
    Me.MaintenanceFormBarManager1.MaxItemId = 12
    Me.MaintenanceFormBarManager1.ParentContainer = Me
    '
    'barDockControlTop
    '
    Me.barDockControlTop.CausesValidation = False
    Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
    Me.barDockControlTop.Location = New System.Drawing.Point(0, 60)
    Me.barDockControlTop.Size = New System.Drawing.Size(561, 31)
    '
    'barDockControlBottom
    '
    Me.barDockControlBottom.CausesValidation = False
    Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.barDockControlBottom.Location = New System.Drawing.Point(0, 383)
    Me.barDockControlBottom.Size = New System.Drawing.Size(561, 0)
    '
    'barDockControlLeft
    '
    Me.barDockControlLeft.CausesValidation = False
    Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
    Me.barDockControlLeft.Location = New System.Drawing.Point(0, 91)
    Me.barDockControlLeft.Size = New System.Drawing.Size(0, 292)
    '
    'barDockControlRight
    '
    Me.barDockControlRight.CausesValidation = False
    Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
    Me.barDockControlRight.Location = New System.Drawing.Point(561, 91)
    Me.barDockControlRight.Size = New System.Drawing.Size(0, 292)
    '
    'GradientFormHeader1
    '
    Me.GradientFormHeader1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.GradientFormHeader1.DetailText = "This is a basic sample on how to use the DevExpress wrapped controls with StrataF" & _
        "rame."
    Me.GradientFormHeader1.HeaderImage = CType(resources.GetObject("GradientFormHeader1.HeaderImage"), System.Drawing.Image)
    Me.GradientFormHeader1.Location = New System.Drawing.Point(0, 0)
    Me.GradientFormHeader1.Name = "GradientFormHeader1"
    Me.GradientFormHeader1.ParentContainer = Me
    Me.GradientFormHeader1.PropertyToLocalize = "Title"
    Me.GradientFormHeader1.Size = New System.Drawing.Size(561, 60)
    Me.GradientFormHeader1.TabIndex = 4
    Me.GradientFormHeader1.TabStop = False
    Me.GradientFormHeader1.Title = "DevExpress Wrapper"
    '
    'PanelControl1
    '
    Me.PanelControl1.Controls.Add(Me.GroupControl2)
    Me.PanelControl1.Controls.Add(Me.GroupControl1)
    Me.PanelControl1.Controls.Add(Me.EnhancedList1)
    Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PanelControl1.Location = New System.Drawing.Point(0, 91)
    Me.PanelControl1.Name = "PanelControl1"
    Me.PanelControl1.Size = New System.Drawing.Size(561, 292)
    Me.PanelControl1.TabIndex = 5
    '
    'GroupControl2
    '
    Me.GroupControl2.Controls.Add(Me.Label4)
    Me.GroupControl2.Controls.Add(Me.ComboBoxEdit1)
    Me.GroupControl2.Location = New System.Drawing.Point(286, 10)
    Me.GroupControl2.Name = "GroupControl2"
    Me.GroupControl2.ParentContainer = Me
    Me.GroupControl2.Size = New System.Drawing.Size(249, 108)
    Me.GroupControl2.TabIndex = 3
    Me.GroupControl2.Text = "Customer Name"
    '
    'Label4
    '
    Me.Label4.IgnoreManageReadOnlyState = True
    Me.Label4.Location = New System.Drawing.Point(5, 29)
    Me.Label4.Name = "Label4"
    Me.Label4.ParentContainer = Me
    Me.Label4.Size = New System.Drawing.Size(94, 13)
    Me.Label4.TabIndex = 3
    Me.Label4.Text = "Phone Day Type:"
    Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'ComboBoxEdit1
    '
    Me.ComboBoxEdit1.BindingField = "cust_PhoneDayType"
    Me.ComboBoxEdit1.BusinessObject = Me.CustomersBO1
    Me.ComboBoxEdit1.BusinessObjectEvaluated = True
    Me.ComboBoxEdit1.Location = New System.Drawing.Point(105, 25)
    Me.ComboBoxEdit1.Name = "ComboBoxEdit1"
    Me.ComboBoxEdit1.ParentContainer = Me
    Me.ComboBoxEdit1.PopulationEnumName = "DevExpressSample.PhoneType"
    Me.ComboBoxEdit1.PopulationType = MicroFour.StrataFrame.UI.ListPopulationType.EnumPopulation
    Me.ComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.ComboBoxEdit1.Size = New System.Drawing.Size(139, 20)
    Me.ComboBoxEdit1.TabIndex = 2
    '
    'CustomersBO1
    '
    Me.CustomersBO1.ParentContainer = Me
    Me.CustomersBO1.SynchronizingObject = Me
    '
    'GroupControl1
    '
    Me.GroupControl1.Controls.Add(Me.Label3)
    Me.GroupControl1.Controls.Add(Me.Label2)
    Me.GroupControl1.Controls.Add(Me.Label1)
    Me.GroupControl1.Controls.Add(Me.TextEdit3)
    Me.GroupControl1.Controls.Add(Me.TextEdit2)
    Me.GroupControl1.Controls.Add(Me.TextEdit1)
    Me.GroupControl1.Location = New System.Drawing.Point(31, 10)
    Me.GroupControl1.Name = "GroupControl1"
    Me.GroupControl1.ParentContainer = Me
    Me.GroupControl1.Size = New System.Drawing.Size(249, 108)
    Me.GroupControl1.TabIndex = 1
    Me.GroupControl1.Text = "Customer Name"
    '
    'Label3
    '
    Me.Label3.IgnoreManageReadOnlyState = True
    Me.Label3.Location = New System.Drawing.Point(11, 81)
    Me.Label3.Name = "Label3"
    Me.Label3.ParentContainer = Me
    Me.Label3.Size = New System.Drawing.Size(73, 13)
    Me.Label3.TabIndex = 4
    Me.Label3.Text = "Last Name:"
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label2
    '
    Me.Label2.IgnoreManageReadOnlyState = True
    Me.Label2.Location = New System.Drawing.Point(11, 54)
    Me.Label2.Name = "Label2"
    Me.Label2.ParentContainer = Me
    Me.Label2.Size = New System.Drawing.Size(73, 13)
    Me.Label2.TabIndex = 3
    Me.Label2.Text = "Middle Name:"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label1
    '
    Me.Label1.IgnoreManageReadOnlyState = True
    Me.Label1.Location = New System.Drawing.Point(11, 29)
    Me.Label1.Name = "Label1"
    Me.Label1.ParentContainer = Me
    Me.Label1.Size = New System.Drawing.Size(73, 13)
    Me.Label1.TabIndex = 2
    Me.Label1.Text = "First Name:"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'TextEdit3
    '
    Me.TextEdit3.BindingField = "cust_LastName"
    Me.TextEdit3.BusinessObject = Me.CustomersBO1
    Me.TextEdit3.BusinessObjectEvaluated = True
    Me.TextEdit3.Location = New System.Drawing.Point(90, 77)
    Me.TextEdit3.Name = "TextEdit3"
    Me.TextEdit3.Size = New System.Drawing.Size(150, 20)
    Me.TextEdit3.TabIndex = 2
    '
    'TextEdit2
    '
    Me.TextEdit2.BindingField = "cust_MiddleName"
    Me.TextEdit2.BusinessObject = Me.CustomersBO1
    Me.TextEdit2.BusinessObjectEvaluated = True
    Me.TextEdit2.Location = New System.Drawing.Point(90, 51)
    Me.TextEdit2.Name = "TextEdit2"
    Me.TextEdit2.Size = New System.Drawing.Size(150, 20)
    Me.TextEdit2.TabIndex = 1
    '
    'TextEdit1
    '
    Me.TextEdit1.BindingField = "cust_FirstName"
    Me.TextEdit1.BusinessObject = Me.CustomersBO1
    Me.TextEdit1.BusinessObjectEvaluated = True
    Me.TextEdit1.Location = New System.Drawing.Point(90, 25)
    Me.TextEdit1.Name = "TextEdit1"
    Me.TextEdit1.Size = New System.Drawing.Size(150, 20)
    Me.TextEdit1.TabIndex = 0
    '
    'EnhancedList1
    '
    Me.EnhancedList1.ListImageCollection = Me.ImageCollection1
    Me.EnhancedList1.Location = New System.Drawing.Point(31, 129)
    Me.EnhancedList1.MainView = Me.GridView1
    Me.EnhancedList1.Name = "EnhancedList1"
    Me.EnhancedList1.ParentContainer = Me
    _PopulationSettings.BusinessObjectType = "DevExpressSample.CustomersBO"
    _PopulationSettings.DisplayFieldNames.AddRange(New String() {"cust_LastName", "cust_FirstName", "cust_Address1"})
    _PopulationSettings.DropDownFormatString = ""
    _NameColumn.FormatString = "{0}, {1}"
    _NameColumn.PopulationType = MicroFour.StrataFrame.UI.ListViewColumnPopulationType.FormattedString
    _AddressColumn.FormatString = "{2}"
    _AddressColumn.PopulationType = MicroFour.StrataFrame.UI.ListViewColumnPopulationType.FormattedString
    _PopulationSettings.FormatColumns.AddRange(New MicroFour.StrataFrame.UI.ListViewPopulationColumn() {_NameColumn, _AddressColumn})
    _PopulationSettings.FormatString = "{0}"
    _PopulationSettings.MethodToExecute = "FillTop100;"
    _PopulationSettings.ValueMember = "cust_pk"
    Me.EnhancedList1.PopulationDataSourceSettings = _PopulationSettings
    Me.EnhancedList1.Size = New System.Drawing.Size(504, 155)
    Me.EnhancedList1.TabIndex = 0
    Me.EnhancedList1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
    '
    'ImageCollection1
    '
    Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
    '
    'GridView1
    '
    Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2})
    Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
    Me.GridView1.GridControl = Me.EnhancedList1
    Me.GridView1.GroupFormat = "[#image]{1} {2}"
    Me.GridView1.GroupRowHeight = 30
    Me.GridView1.LevelIndent = 0
    Me.GridView1.Name = "GridView1"
    Me.GridView1.OptionsBehavior.AutoExpandAllGroups = True
    Me.GridView1.OptionsBehavior.Editable = False
    Me.GridView1.OptionsCustomization.AllowFilter = False
    Me.GridView1.OptionsMenu.EnableColumnMenu = False
    Me.GridView1.OptionsMenu.EnableFooterMenu = False
    Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
    Me.GridView1.OptionsView.ShowGroupPanel = False
    Me.GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
    Me.GridView1.OptionsView.ShowIndicator = False
    '
    'GridColumn1
    '
    Me.GridColumn1.Caption = "Customer Name"
    Me.GridColumn1.Name = "GridColumn1"
    Me.GridColumn1.Visible = True
    Me.GridColumn1.VisibleIndex = 0
    '
    'GridColumn2
    '
    Me.GridColumn2.Caption = "Customer Address"
    Me.GridColumn2.Name = "GridColumn2"
    Me.GridColumn2.Visible = True
    Me.GridColumn2.VisibleIndex = 1
    '
    'Form1
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(561, 383)
    Me.Controls.Add(Me.PanelControl1)
    Me.Controls.Add(Me.GradientFormHeader1)
    Me.Controls.Add(Me.barDockControlLeft)
    Me.Controls.Add(Me.barDockControlRight)
    Me.Controls.Add(Me.barDockControlBottom)
    Me.Controls.Add(Me.barDockControlTop)
    Me.Name = "Form1"
    Me.Padding = New System.Windows.Forms.Padding(0, 60, 0, 0)
    Me.PrimaryBusinessObject = Me.CustomersBO1
    Me.Text = "Form1"
    CType(Me.MaintenanceFormBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PanelControl1.ResumeLayout(False)
    CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupControl2.ResumeLayout(False)
    CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupControl1.ResumeLayout(False)
    CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EnhancedList1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents MaintenanceFormBarManager1 As MicroFour.StrataFrame.UI.Windows.Forms.DevEx.MaintenanceFormBarManager
  Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
  Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
  Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
  Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
  Friend WithEvents GradientFormHeader1 As MicroFour.StrataFrame.UI.Windows.Forms.DevEx.GradientFormHeader
  Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
  Friend WithEvents EnhancedList1 As MicroFour.StrataFrame.UI.Windows.Forms.DevEx.EnhancedList
  Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
  Friend WithEvents GroupControl1 As MicroFour.StrataFrame.UI.Windows.Forms.DevEx.GroupControl
  Friend WithEvents TextEdit3 As MicroFour.StrataFrame.UI.Windows.Forms.DevEx.TextEdit
  Friend WithEvents CustomersBO1 As DevExpressSample.CustomersBO
  Friend WithEvents TextEdit2 As MicroFour.StrataFrame.UI.Windows.Forms.DevEx.TextEdit
  Friend WithEvents TextEdit1 As MicroFour.StrataFrame.UI.Windows.Forms.DevEx.TextEdit
  Friend WithEvents Label1 As MicroFour.StrataFrame.UI.Windows.Forms.Label
  Friend WithEvents ComboBoxEdit1 As MicroFour.StrataFrame.UI.Windows.Forms.DevEx.ComboBoxEdit
  Friend WithEvents Label3 As MicroFour.StrataFrame.UI.Windows.Forms.Label
  Friend WithEvents Label2 As MicroFour.StrataFrame.UI.Windows.Forms.Label
  Friend WithEvents GroupControl2 As MicroFour.StrataFrame.UI.Windows.Forms.DevEx.GroupControl
  Friend WithEvents Label4 As MicroFour.StrataFrame.UI.Windows.Forms.Label

End Class
