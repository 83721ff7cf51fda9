' Stand-in for the outside control suite, which no registry serves: only the types and members that
' src/ names, built on Windows Forms. The grid view and its options only describe the list's columns.

Namespace DevExpress.Utils

  Public Enum DefaultBoolean
    [True]
    [False]
    [Default]
  End Enum

  ''' <summary>A resource stream holding an image strip of 16 by 16 images.</summary>
  Public Class ImageCollectionStreamer
    Public ReadOnly Image As Image

    Public Sub New(ByVal stream As Stream)
      Image = New Bitmap(stream)
    End Sub
  End Class

  Public Class ImageCollection
    Inherits Component
    Implements ISupportInitialize

    Public ReadOnly Images As New ImageList

    Public Sub New(ByVal container As IContainer)
      container.Add(Me)
    End Sub

    Public WriteOnly Property ImageStream() As ImageCollectionStreamer
      Set(ByVal value As ImageCollectionStreamer)
        Images.Images.AddStrip(value.Image)
      End Set
    End Property

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
  End Class

End Namespace

Namespace DevExpress.XtraBars

  Public Class BarDockControl
    Inherits Control
  End Class

End Namespace

Namespace DevExpress.XtraEditors

  Public Class PanelControl
    Inherits Panel
    Implements ISupportInitialize

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
  End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls

  Public Enum ButtonPredefines
    Combo
  End Enum

  ''' <summary>
  ''' This stub only records the button kind and draws nothing, whereas in DevExpress an
  ''' EditorButton of kind Combo shows a drop-down arrow on its editor.
  ''' </summary>
  Public Class EditorButton
    Public ReadOnly Kind As ButtonPredefines

    Public Sub New(ByVal kind As ButtonPredefines)
      Me.Kind = kind
    End Sub
  End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

  ''' <summary>An editor's properties; EndInit runs the editor's own set-up, if it gave one.</summary>
  Public Class RepositoryItem
    Implements ISupportInitialize

    Public ReadOnly Buttons As New List(Of EditorButton)
    Private ReadOnly _endInit As Action

    Public Sub New(Optional ByVal endInit As Action = Nothing)
      _endInit = endInit
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
      If _endInit IsNot Nothing Then _endInit()
    End Sub
  End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

  Public Class GridColumn
    Public Caption, Name As String
    Public Visible As Boolean
    Public VisibleIndex As Integer
  End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

  Public Class BaseView
    Inherits Component
  End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

  Public Enum DrawFocusRectStyle
    RowFocus
  End Enum

  Public Class ViewOptions
    Public AllowFilter, AutoExpandAllGroups, Editable, EnableColumnMenu, EnableFooterMenu As Boolean
    Public EnableGroupPanelMenu, ShowGroupPanel, ShowIndicator As Boolean
    Public ShowHorizontalLines As DefaultBoolean
  End Class

  ''' <summary>
  ''' Here a GridView only holds column and option values and draws no rows, whereas DevExpress's
  ''' GridView displays a GridControl's data; this program's stub EnhancedList merely reads these
  ''' Columns to build ListView headers.
  ''' </summary>
  Public Class GridView
    Inherits BaseView
    Implements ISupportInitialize

    Public ReadOnly Columns As New List(Of GridColumn)
    Public ReadOnly OptionsBehavior, OptionsCustomization, OptionsMenu, OptionsView As New ViewOptions
    Public FocusRectStyle As DrawFocusRectStyle
    Public GridControl As Control
    Public GroupFormat, Name As String
    Public GroupRowHeight, LevelIndent As Integer

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub
  End Class

End Namespace
