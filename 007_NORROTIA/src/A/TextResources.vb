Imports NORROTIA
Namespace Global.A
''' <summary>
''' Fetches thirteen strings from k.sj by fixed numeric keys when the module is first used and keeps
''' them in private fields. Each lookup runs only once, and the values are visible only to code in
''' this module.
''' </summary>
Friend Module TextResources
	Private resourceText1 As String = k.sj(890409)
	Private resourceText2 As String = k.sj(890611)
	Private resourceText3 As String = k.sj(890678)
	Private resourceText4 As String = k.sj(890699)
	Private resourceText5 As String = k.sj(891023)
	Private resourceText6 As String = k.sj(891120)
	Private resourceText7 As String = k.sj(891201)
	Private resourceText8 As String = k.sj(891326)
	Private resourceText9 As String = k.sj(274362)
	Private resourceText10 As String = k.sj(891389)
	Private resourceText11 As String = k.sj(891402)
	Private resourceText12 As String = k.sj(891449)
	Private resourceText13 As String = k.sj(891480)
End Module
End Namespace
