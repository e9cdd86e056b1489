''' <summary>
''' Holds a number, a label and a tab name given at construction. Each is exposed through a
''' read-write property with no checks, so any value is stored exactly as given.
''' </summary>
Public Class classeOutils
	Private mynum As Integer
	Private mylabel As String
	Private myonglet As String
	Public Sub New(num As Integer, label As String, onglet As String)
		Me.mynum = num
		Me.mylabel = label
		Me.myonglet = onglet
	End Sub

	Public Property monNumero As Integer
		Get
			Return mynum
		End Get
		Set(value As Integer)
			mynum = value
		End Set
	End Property

	Public Property monLabel As String
		Get
			Return mylabel
		End Get
		Set(value As String)
			mylabel = value
		End Set
	End Property

	Public Property monOnglet As String
		Get
			Return myonglet
		End Get
		Set(value As String)
			myonglet = value
		End Set
	End Property

End Class
