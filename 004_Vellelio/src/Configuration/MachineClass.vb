' Reports the name of the machine the process runs on.
Namespace Configuration
Public Class MachineClass

	Public ReadOnly Property Name As String
		Get
			Return System.Environment.MachineName
		End Get
	End Property
End Class
End Namespace
