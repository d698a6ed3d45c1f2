' Members that the pieces of RegisterKmp_Ex use and no piece declares, written from their callers.
Partial Class RegisterKmp_Ex
    Friend NotInheritable Class KmpKeys
        Public Shared RegisterFilter As Object
        Public Shared NumberDefault As Object
        Public Shared DirectoryIdField As Object
        Public Shared DirectoryTable As Object
        Public Shared DirectoryFilter As Object
        Public Shared TextDefault As Object
        Public Shared DirNamePart2 As Object
        Public Shared DirNamePart3 As Object
        Public Shared DirNamePart1 As Object
        Public Shared CompanyName As Object
        Public Shared SecurityCount As Object
        Public Shared SecurityDesc As Object
        Public Shared NominalValue As Object
        Public Shared AcquisitionDate As Object
        Public Shared DateFormat As Object
        Public Shared DatePrefix As Object
        Public Shared PricePaid As Object
        Public Shared OtherConsideration As Object
        Public Shared DisposalDate As Object
        Public Shared PriceReceived As Object
        Public Shared OtherConsiderationReceived As Object
        Public Shared CumulativeBalance As Object
        Public Shared AcquisitionMode As Object
        Public Shared HoldingMode As Object
        Public Shared SecurityPledge As Object
        Public Shared IdField As Object
        Public Shared DateDefault As Object
        Public Shared ExcelFilter As Object
        Public Shared ExportFilePrefix As Object
        Public Shared ExcelExtension As Object
        Public Shared TempFolder As Object
    End Class
    Friend NotInheritable Class KmpCells
        Public Shared Id As Object
        Public Shared CompanyName As Object
        Public Shared SecurityCount As Object
        Public Shared SecurityDesc As Object
        Public Shared NominalValue As Object
        Public Shared AcquisitionDate As Object
        Public Shared PricePaid As Object
        Public Shared OtherConsideration As Object
        Public Shared DisposalDate As Object
        Public Shared PriceReceived As Object
        Public Shared OtherConsiderationReceived As Object
        Public Shared CumulativeBalance As Object
        Public Shared AcquisitionMode As Object
        Public Shared HoldingMode As Object
        Public Shared SecurityPledge As Object
        Public Shared Serial As Object
    End Class
    Friend NotInheritable Class KmpMessages
        Public Shared SaveDone As Object
        Public Shared NameError As Object
        Public Shared NumberError As Object
        Public Shared DateError As Object
        Public Shared DateOrderError As Object
        Public Shared DeleteConfirm As Object
        Public Shared SelectRows As Object
        Public Shared DeleteDone As Object
        Public Shared SaveTitle As Object
        Public Shared SelectDirectory As Object
    End Class
    Friend CompanyFileNo As Object
    Friend TodayText As Object
End Class
