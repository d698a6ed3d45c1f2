Imports NORROTIA
Namespace Global.A
''' <summary>
''' Holds one private object reference that starts as Nothing and can be reached only from code
''' inside this module.
''' </summary>
Friend Module ObjectStore
	Private sharedObject As Object = Nothing
End Module
End Namespace
