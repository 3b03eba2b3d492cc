' Holds two strings behind Object-typed properties that convert assigned values with CStr; it has
' no comparison logic, so default sorting fails.
Option Strict On
Public Class Unsortable

	Private _myVar1 As String
	Private _myVar2 As String
	Public Property myVar1() As Object
		Get
			Return _myVar1
		End Get
		Set(ByVal Value As Object)
			_myVar1 = CStr(Value)
		End Set
	End Property
	Public Property myVar2() As Object
		Get
			Return _myVar2
		End Get
		Set(ByVal Value As Object)
			_myVar2 = CStr(Value)
		End Set
	End Property

	Public Sub New()
	End Sub

End Class
