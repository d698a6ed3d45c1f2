' Members that the pieces of RegisterKmp_Ex use and no piece declares, written from their callers.
Partial Class RegisterKmp_Ex
    Friend NotInheritable Class KmpKeys
        Public Shared RegisterFilter As Object
        ' The empty values a blank cell reads as.
        Public Shared NumberDefault As Object = 0
        Public Shared DirectoryIdField As Object
        Public Shared DirectoryTable As Object
        Public Shared DirectoryFilter As Object
        Public Shared TextDefault As Object = ""
        Public Shared DirNamePart2 As Object
        Public Shared DirNamePart3 As Object
        Public Shared DirNamePart1 As Object
        Public Shared CompanyName As Object
        Public Shared SecurityCount As Object
        Public Shared SecurityDesc As Object
        Public Shared NominalValue As Object
        Public Shared AcquisitionDate As Object
        Public Shared DateFormat As Object = "dd/MM/yyyy"
        ' A date is written as text, as the other register sheets write theirs.
        Public Shared DatePrefix As Object = "'"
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
        Public Shared DateDefault As Object = ""
        ' The export: its file kind and name, and the copy saved first beside the program.
        Public Shared ExcelFilter As Object = "Excel files (*.xls)|*.xls"
        Public Shared ExportFilePrefix As Object = "KMP_"
        Public Shared ExcelExtension As Object = ".xls"
        Public Shared TempFolder As Object = "\"
    End Class
    ' The sheet's columns, in the register's order from row 6: serial, the company, its securities,
    ' acquisition, disposal, balance and modes; the saved row's id last.
    Friend NotInheritable Class KmpCells
        Public Shared Serial As Object = "A"
        Public Shared CompanyName As Object = "B"
        Public Shared SecurityCount As Object = "C"
        Public Shared SecurityDesc As Object = "D"
        Public Shared NominalValue As Object = "E"
        Public Shared AcquisitionDate As Object = "F"
        Public Shared PricePaid As Object = "G"
        Public Shared OtherConsideration As Object = "H"
        Public Shared DisposalDate As Object = "I"
        Public Shared PriceReceived As Object = "J"
        Public Shared OtherConsiderationReceived As Object = "K"
        Public Shared CumulativeBalance As Object = "L"
        Public Shared AcquisitionMode As Object = "M"
        Public Shared HoldingMode As Object = "N"
        Public Shared SecurityPledge As Object = "O"
        Public Shared Id As Object = "P"
    End Class
    Friend NotInheritable Class KmpMessages
        Public Shared SaveDone As Object = "The register is saved."
        Public Shared NameError As Object = "Please type the name of the company."
        Public Shared NumberError As Object = "Please type a number in row "
        Public Shared DateError As Object = "Please type a date in row "
        Public Shared DateOrderError As Object = "The date of disposal cannot be earlier than the date of acquisition in row "
        Public Shared DeleteConfirm As Object
        Public Shared SelectRows As Object
        Public Shared DeleteDone As Object
        Public Shared SaveTitle As Object = "Export the register"
        Public Shared SelectDirectory As Object
    End Class
    ' The company worked on, whose register is read and saved.
    Friend ReadOnly Property CompanyFileNo As Integer
        Get
            Return CLSCompny.c_CompId
        End Get
    End Property
    ' Today, in the export's file name.
    Friend ReadOnly Property TodayText As String
        Get
            Return Date.Today.ToString("ddMMyyyy")
        End Get
    End Property
End Class
