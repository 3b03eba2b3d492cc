''' <summary>
''' One employee read from Employees.xml. The default sort orders employees by ID, as String.Compare
''' does.
''' </summary>
Public Class Employee
	Implements IComparable

	Private _ID As String
	Private _LastName As String
	Private _FirstName As String
	Public Property ID() As String
		Get
			Return _ID
		End Get
		Set(ByVal Value As String)
			_ID = Value
		End Set
	End Property
	Public Property LastName() As String
		Get
			Return _LastName
		End Get
		Set(ByVal Value As String)
			_LastName = Value
		End Set
	End Property
	Public Property FirstName() As String
		Get
			Return _FirstName
		End Get
		Set(ByVal Value As String)
			_FirstName = Value
		End Set
	End Property

	Public Function CompareTo(ByVal obj As Object) As Integer Implements System.IComparable.CompareTo
		Return String.Compare(_ID, CType(obj, Employee).ID)
	End Function

End Class
