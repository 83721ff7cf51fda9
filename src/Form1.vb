Imports MicroFour.StrataFrame.Business

Public Class Form1

  Private Sub EnhancedList1_RowPopulating(ByVal e As MicroFour.StrataFrame.UI.Windows.Forms.DevEx.EnhancedRowPopulatingEventArgs) Handles EnhancedList1.RowPopulating
    e.ImageIndex = 0 'Use same Icon for every item
    e.UseGroup = True
    ' Rows with the same phone day type share one group header.
    e.GroupHeaderText = CType(e.BusinessObject, CustomersBO).cust_PhoneDayType.ToString
  End Sub


  ''' <summary>
  ''' FillTop100 must run after InitializeComponent, which creates CustomersBO1.
  ''' </summary>
  Public Sub New()

    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.
    CustomersBO1.FillTop100()

  End Sub

End Class
