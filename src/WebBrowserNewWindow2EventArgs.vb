''' <summary>
''' Event data holding a replaceable ppDisp object, with the Cancel flag inherited from
''' CancelEventArgs.
''' </summary>
Public Class WebBrowserNewWindow2EventArgs
	Inherits System.ComponentModel.CancelEventArgs

	Private ppDispValue As Object

	Public Sub New(ByVal ppDisp As Object)
		ppDispValue = ppDisp
	End Sub

	Public Property ppDisp() As Object
		Get
			Return ppDispValue
		End Get
		Set(ByVal value As Object)
			ppDispValue = value
		End Set
	End Property
End Class
