''' <summary>
''' The business object of the Customers table.
''' </summary>
Public Class CustomersBO
  Inherits MicroFour.StrataFrame.Business.BusinessLayer

  Public Sub New()
  End Sub

  Public Sub New(ByVal container As System.ComponentModel.IContainer)
    MyBase.New(container)
  End Sub

  ''' <summary>
  ''' Reads up to 100 customers.
  ''' </summary>
  Public Sub FillTop100()
    ' LIMIT is passed to the database unchanged, so the data source must accept LIMIT syntax, as
    ' SQLite does; SELECT * loads every column that the properties below read.
    Me.FillDataTable("SELECT * FROM Customers LIMIT 100")
  End Sub

  ''' <summary>
  ''' There is no setter, so the key column cannot be changed through this object.
  ''' </summary>
  Public ReadOnly Property cust_pk() As Integer
    Get
      Return CInt(Me("cust_pk"))
    End Get
  End Property

  Public Property cust_FirstName() As String
    Get
      Return CStr(Me("cust_FirstName"))
    End Get
    Set(ByVal value As String)
      Me("cust_FirstName") = value
    End Set
  End Property

  Public Property cust_MiddleName() As String
    Get
      Return CStr(Me("cust_MiddleName"))
    End Get
    Set(ByVal value As String)
      Me("cust_MiddleName") = value
    End Set
  End Property

  Public Property cust_LastName() As String
    Get
      Return CStr(Me("cust_LastName"))
    End Get
    Set(ByVal value As String)
      Me("cust_LastName") = value
    End Set
  End Property

  Public Property cust_Address1() As String
    Get
      Return CStr(Me("cust_Address1"))
    End Get
    Set(ByVal value As String)
      Me("cust_Address1") = value
    End Set
  End Property

  Public Property cust_PhoneDayType() As PhoneType
    Get
      ' The field holds the enum's number, and CType turns it back into the PhoneType member with
      ' that value.
      Return CType(Me("cust_PhoneDayType"), PhoneType)
    End Get
    Set(ByVal value As PhoneType)
      ' CInt stores the member's underlying number rather than its name, which is the form the
      ' getter converts back.
      Me("cust_PhoneDayType") = CInt(value)
    End Set
  End Property

End Class
