''' <summary>
''' The employees of one list; every call made on it is ArrayList's.
''' </summary>
Public Class EmployeeCollection
	Inherits ArrayList

End Class
