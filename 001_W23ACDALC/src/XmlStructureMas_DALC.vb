Imports W23ACEntity
''' <summary>
''' Serves the template and lookup reads for the e-form screens from the database named by
''' DatabaseSetup.DBXmlTemplate. Every Get method follows one pattern: build a fresh ConClass, queue
''' one or more SELECT strings in arrtbl, each with a name at the same index in arrcol, hand both
''' lists to GetDataSet once, and close the connection in Finally. No connection or DataSet is kept
''' between calls, so an instance holds nothing but the disposed flag.
''' </summary>
Public Class XmlStructureMas_DALC
    Implements IDisposable

    ''' <summary>
    ''' Set to True by Dispose(Boolean) and read only there. The Get methods never look at it, so
    ''' they still run after Dispose has been called.
    ''' </summary>
    Private disposed As Boolean = False
    ''' <summary>
    ''' Data access layer class connection intialization
    ''' It works as constructor
    ''' </summary>
    ''' <remarks></remarks> 
    Sub New()
        Dim bolFlag As Boolean
        ' Calls the static ConClass.CreateAccessConnection with DatabaseSetup.DBPath, two values
        ' from A.h.bj and DBXmlTemplate. Because every Get method is an instance member, this call
        ' always runs before any of them. The Boolean result stays in bolFlag and nothing here
        ' checks it, so a False result does not stop construction. Trouble shows up later as
        ' con.Open returning False.
        bolFlag = ConClass.CreateAccessConnection(DatabaseSetup.DBPath, A.h.bj(2381), A.h.bj(8910), DatabaseSetup.DBXmlTemplate)
    End Sub

    ''' <summary>
    ''' Business logic layer function call.
    ''' Method used to get data from database on constructor fields value
    ''' </summary>
    ''' <returns>class returns gets values from database</returns>
    ''' <remarks></remarks>  
    Public Function GetData_XmlStructure_Form23AC() As DataSet
        ' The DataSet is created before the Try so the method always has one to return. When
        ' con.Open is False, the caller gets a DataSet with no tables, so callers should check
        ' Tables.Count before indexing into it. An exception from GetDataSet reaches the caller.
        Dim xmlds1 As New DataSet
        ' The command stays Nothing when the connection does not open. The Finally block only
        ' assigns Nothing to it again, so no member of it is used on that path.
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        ' GetDataSet receives arrtbl (the SELECT texts) and arrcol (the names) as two separate
        ' lists, so position is the only link between a query and its name. Every method adds them
        ' in lockstep; a query added without its name, or out of order, pairs every later query
        ' with the wrong name.
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList

        Try

#Region "Connection open"
            ' When Open returns False nothing is queried. Control goes straight to Finally, and
            ' the empty DataSet from the first line is returned.
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand

                ' Reads the fixed table MasterDetail_23AC in nine columns.
                ' GetData_XmlStructure_Form23ACA reads the year-suffixed copy instead.
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,WidthPattern,SrNo from MasterDetail_23AC ")

                arrcol.Add("XMLStructureMas_23AC")

                ' Only CommandType.Text is set on the command; its SQL is not assigned here but
                ' travels in arrtbl to GetDataSet.
                cmd.CommandType = CommandType.Text

                xmlds1 = con.GetDataSet(cmd, arrtbl, arrcol)

            End If

        Catch ex As Exception
            Throw
        Finally
            Dim bolClose As Boolean
            ' Close runs on every path, including after a False Open or a thrown GetDataSet, so
            ' every call ends with a Close on its own connection. bolClose keeps the result, but
            ' nothing reads it. An exception thrown by Close itself is outside the Catch and
            ' reaches the caller.
            bolClose = con.Close
            cmd = Nothing
            con = Nothing
        End Try

        ' An exception raised inside the Try is passed on to the caller once Finally has closed
        ' the connection.
        Return xmlds1

    End Function

    ''' <summary>
    ''' This method differs from GetData_XmlStructure_Form23AC only in taking its table name from
    ''' Fyear.
    ''' </summary>
    Public Function GetData_XmlStructure_Form23ACA(ByVal Fyear As Integer) As DataSet
        Dim xmlds As New DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList

        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand

                ' Fyear is joined into the table name with &. For example, 2015 gives "from
                ' MasterDetail_23AC_2015 ". The value is not checked, so 0 produces
                ' MasterDetail_23AC_0. If the query for such a name throws, the exception reaches
                ' the caller.
                ' The 23ACA XML layout, under the name the XML writer reads.
                arrtbl.Add("select * from xmlstructure_mas")
                arrcol.Add("xmlstructure_mas")
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,WidthPattern,SrNo from MasterDetail_23AC_" & Fyear & " ")

                ' The name XMLStructureMas_23AC is the same one the fixed-table method uses, so
                ' code that finds the result by name works with either method.
                arrcol.Add("XMLStructureMas_23AC")

                cmd.CommandType = CommandType.Text

                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)

            End If

        Catch ex As Exception
            Throw
        Finally

            ' Same closing step as the other methods, written as a plain call that discards the
            ' Boolean.
            con.Close()
            cmd = Nothing
            con = Nothing
        End Try

        Return xmlds

    End Function

    Public Function GetData_ProductService() As DataSet
        Dim xmlds11 As New DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList

        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand

                ' Product and service lookup with two columns, code and description, returned
                ' under the name ProductService.
                arrtbl.Add("select ProductServiceCode,ProductServiceDesc from ProductService_Master")

                arrcol.Add("ProductService")

                cmd.CommandType = CommandType.Text

                xmlds11 = con.GetDataSet(cmd, arrtbl, arrcol)

            End If

        Catch ex As Exception

        Finally
            Dim bolClose As Boolean
            bolClose = con.Close
            cmd = Nothing
            con = Nothing
        End Try

        Return xmlds11

    End Function

    ''' <summary>
    ''' Business logic layer function call.
    ''' Method used to get data from database on constructor fields value
    ''' </summary>
    ''' <returns>class returns gets values from database</returns>
    ''' <remarks></remarks> 

    Public Function GetData_XmlStructure_Form66(ByVal Fyear As Integer) As DataSet
        Dim xmlds As New Data.DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As ConClass = New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList

        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand

                ' Reads the fixed MasterDetail_66 table in the same nine columns as the other
                ' structure reads, under the name XMLStructureMas_66.
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,WidthPattern,SrNo from MasterDetail_66 ")

                arrcol.Add("XMLStructureMas_66")

                cmd.CommandType = CommandType.Text

                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)

            End If

        Catch ex As Exception

        Finally

            con.Close()
            cmd = Nothing
            con = Nothing
        End Try

        Return (xmlds)

    End Function

    ''' <summary>
    ''' Business logic layer function call.
    ''' Method used to get data from database on constructor fields value
    ''' </summary>
    ''' <returns>class returns gets values from database</returns>
    ''' <remarks></remarks> 

    Public Function GetData_XmlStructure_Form20B(ByVal Fyear As Integer) As DataSet
        Dim xmlds As New Data.DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As ConClass = New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList

        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand

                ' Reads the fixed MasterDetail_20B table under the name XMLStructureMas_20B. This
                ' is the same single-query shape as the Form66 read.
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,WidthPattern,SrNo from MasterDetail_20B ")

                arrcol.Add("XMLStructureMas_20B")

                cmd.CommandType = CommandType.Text

                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)

            End If

        Catch ex As Exception

        Finally
            Dim bolClose As Boolean
            bolClose = con.Close
            cmd = Nothing
            con = Nothing
        End Try

        Return xmlds

    End Function


    Public Function GetData_XmlStructure_Form23B(ByVal Fyear As Integer) As DataSet
        Dim xmlds As New DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList

        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand

                ' Reads MasterDetail_23B under the name XMLStructureMas_23B. It follows the
                ' Form23AC shape but has no trailing space in the SQL, which makes no difference
                ' to the query.
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,WidthPattern,SrNo from MasterDetail_23B")

                arrcol.Add("XMLStructureMas_23B")

                cmd.CommandType = CommandType.Text

                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)

            End If

        Catch ex As Exception

        Finally

            Dim bolClose As Boolean
            bolClose = con.Close

            cmd = Nothing
            con = Nothing
        End Try

        Return xmlds

    End Function

    ''' <summary>
    ''' Serves PDF generation for one template type. Both the table and the row filter come from the
    ''' arguments.
    ''' </summary>
    Public Function GetdataPDFGeneration(ByVal BSType As String, ByVal Fyear As Integer) As DataSet
        Dim xmlds As New DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList

        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand

                ' The table name is "MasterDetail_" followed by Fyear, and BSType is trimmed with
                ' every single quote doubled so it stays inside the string literal. For example,
                ' Fyear 2016 and BSType " A'B " give "from MasterDetail_2016 where Templatetype =
                ' 'A''B'". If BSType is Nothing, Trim throws NullReferenceException inside the
                ' Try, and that exception reaches the caller. Only seven columns are read here,
                ' without SchemeName and MasterNamespace.
                arrtbl.Add("select Elementname, Attibutes, Children, Mandatory, DataType, WidthPattern, SrNo from MasterDetail_" & Fyear & " where Templatetype = '" & BSType.Trim().Replace("'", "''") & "'")

                ' The name XMLStructureMas has no form suffix. GetdataPresentation gives its
                ' DocumentSummary read the same name.
                arrcol.Add("XMLStructureMas")

                cmd.CommandType = CommandType.Text

                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)

            End If

        Catch ex As Exception
            Throw

        Finally

            Dim bolClose As Boolean
            bolClose = con.Close

            cmd = Nothing
            con = Nothing
        End Try

        Return xmlds

    End Function

    ''' <summary>
    ''' Business logic layer function call.
    ''' Method used to get data from database on constructor fields value
    ''' </summary>
    ''' <returns>class returns gets values from database</returns>
    ''' <remarks></remarks> 

    Public Function GetData_XmlStructure_FormCHG4(ByVal Fyear As Integer) As DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim xmlds As New Data.DataSet
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList

        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region
                cmd = New Data.OleDb.OleDbCommand

                ' The Form 17 XML layout, under the name the XML writer reads.
                arrtbl.Add("select * from XML_Structure_MAS_CHG4")
                arrcol.Add("XML_Structure_MAS")
                ' The CHG4 structure read comes first in the lists, so it is the first pairing
                ' GetDataSet receives.
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,WidthPattern,SrNo from MasterDetail_CHG4 ")
                arrcol.Add("XMLStructureMas_CHG4")
                ' The second query reads DocumentSummary_CHG4, swapping WidthPattern and SrNo for
                ' Tooltip and FixedValue, under the name NameOfChargeHolder_Code.
                ' GetData_NameOfChrgHldr_Form17 uses that same name for a one-column read of
                ' NameOfChargeHolder_Master. A consumer keyed on that name therefore gets
                ' different columns depending on which method filled the DataSet.
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,Tooltip,FixedValue from DocumentSummary_CHG4")
                arrcol.Add("NameOfChargeHolder_Code")
                cmd.CommandType = CommandType.Text
                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)
            End If

        Catch ex As Exception

        Finally

            Dim bolClose As Boolean
            bolClose = con.Close
            cmd = Nothing
            con = Nothing
        End Try

        Return (xmlds)
    End Function

    ''' <summary>
    ''' Business logic layer function call.
    ''' Method used to get data from database on constructor fields value
    ''' </summary>
    ''' <returns>class returns gets values from database</returns>
    ''' <remarks></remarks> 

    Public Function GetData_XmlStructure_FormPAS3(ByVal Fyear As Integer) As DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim xmlds As New Data.DataSet
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList


        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand

                ' Reads MasterDetail_PAS3 under the name XMLStructureMas_PAS3, following the
                ' single-query pattern.
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,WidthPattern,SrNo from MasterDetail_PAS3 ")

                arrcol.Add("XMLStructureMas_PAS3")


                cmd.CommandType = CommandType.Text

                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)

            End If

        Catch ex As Exception

        Finally

            con.Close()
            cmd = Nothing
            con = Nothing
        End Try

        Return xmlds

    End Function

    Public Function GetData_XmlStructure_FormADT1(ByVal Fyear As Integer) As DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim xmlds As New Data.DataSet
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList


        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand

                ' Reads MasterDetail_ADT1 under the name XMLStructureMas_ADT1, following the
                ' single-query pattern.
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,WidthPattern,SrNo from MasterDetail_ADT1 ")

                arrcol.Add("XMLStructureMas_ADT1")


                cmd.CommandType = CommandType.Text

                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)

            End If

        Catch ex As Exception

        Finally
            Dim bolClose As Boolean
            bolClose = con.Close
            cmd = Nothing
            con = Nothing
        End Try

        Return xmlds

    End Function

    Public Function GetData_XmlStructure_FormINc29(ByVal Fyear As Integer) As DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim xmlds As New Data.DataSet
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList


        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand

                ' Reads MasterDetail_INC29 under the name XMLStructureMas_INC29. The method name
                ' spells the form INc29; the table and result names use INC29.
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,WidthPattern,SrNo from MasterDetail_INC29 ")

                arrcol.Add("XMLStructureMas_INC29")


                cmd.CommandType = CommandType.Text

                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)

            End If

        Catch ex As Exception

        Finally

            con.Close()
            cmd = Nothing
            con = Nothing
        End Try

        Return xmlds

    End Function


    Public Function GetData_XmlStructure_FormINC_1(ByVal Fyear As Integer) As DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim xmlds As New Data.DataSet
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList


        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand

                ' Form 1A's XML layout, under the name the BLL copies for the XML writer.
                arrtbl.Add("select * from MasterDetail_INC_1 ")
                arrcol.Add("TempData_formINC1")
                ' The table is MasterDetail_INC_1 with an underscore, but the result name
                ' XMLStructureMas_INC1 drops it. Callers must use the name from arrcol, not the
                ' table name.
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,WidthPattern,SrNo from MasterDetail_INC_1 ")

                arrcol.Add("XMLStructureMas_INC1")

                ' This DocumentSummary_INC1 read is registered under Country_Code_Master, the name
                ' other methods give to select * from Country_Code_Master. Here, the table found
                ' under that name holds document-summary columns (Tooltip, FixedValue) rather than
                ' country rows.
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,Tooltip,FixedValue from DocumentSummary_INC1")
                arrcol.Add("Country_Code_Master")

                cmd.CommandType = CommandType.Text

                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)

            End If

        Catch ex As Exception

        Finally

            Dim bolClose As Boolean
            bolClose = con.Close

            cmd = Nothing
            con = Nothing
        End Try

        Return xmlds

    End Function

    Public Function GetData_XmlStructure_FormDPT3(ByVal Fyear As Integer) As DataSet
        Dim xmlds As New DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList

        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand

                ' Reads MasterDetail_DPT3 under the name XMLStructureMas_DPT3, following the
                ' single-query pattern.
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,WidthPattern,SrNo from MasterDetail_DPT3 ")

                arrcol.Add("XMLStructureMas_DPT3")


                cmd.CommandType = CommandType.Text

                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)

            End If


        Catch ex As Exception

        Finally
            Dim bolClose As Boolean
            bolClose = con.Close
            cmd = Nothing
            con = Nothing
        End Try

        Return xmlds

    End Function

    ''' <summary>
    ''' Business logic layer function call.
    ''' Method used to get data from database on constructor fields value
    ''' </summary>
    ''' <returns>class returns gets values from database</returns>
    ''' <remarks></remarks> 

    Public Function GetData_XmlStructure_FormMGT15(ByVal Fyear As Integer) As DataSet
        Dim xmlds As New Data.DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList


        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand

                ' Reads MasterDetail_MGT15 under the name the BLL hands on (TempData_form_Mgt15),
                ' following the single-query pattern.
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,WidthPattern,SrNo from MasterDetail_MGT15 ")

                arrcol.Add("TempData_form_Mgt15")


                cmd.CommandType = CommandType.Text

                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)

            End If

        Catch ex As Exception

        Finally

            Dim bolClose As Boolean
            bolClose = con.Close

            cmd = Nothing
            con = Nothing
        End Try

        Return xmlds
    End Function

    Public Function GetData_XmlStructure_FormINC22(ByVal Fyear As Integer) As DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim xmlds As New Data.DataSet
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList

        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region


                cmd = New Data.OleDb.OleDbCommand

                ' Queues four queries in one GetDataSet call: the INC22 structure, its IFSC
                ' variant, district codes, and MasterDetail1_23. The order of the names in arrcol
                ' must match exactly.
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,WidthPattern,SrNo from MasterDetail_INC_22 ")
                arrcol.Add("XMLStructureMas_INC22")
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,WidthPattern,SrNo from MasterDetailIFSC_INC_22 ")
                arrcol.Add("XMLStructureMasIFSC_INC22")
                ' This district read is named DistrictMaster, whereas GetData_Form18_District
                ' names the same query DistrictCode. Code that reads districts by name has to use
                ' the name set by whichever method it called.
                arrtbl.Add("select DistrictCode from District_Master")
                arrcol.Add("DistrictMaster")
                ' This query and its name XMLStructureMas_231 match the first pair in
                ' GetData_Form18_Roc, so that structure can come from either method.
                arrtbl.Add("select MasterNamespace,ElementName,Children,Mandatory,DataType,SrNo from MasterDetail1_23")
                arrcol.Add("XMLStructureMas_231")


                cmd.CommandType = CommandType.Text

                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)

            End If

        Catch ex As Exception

        Finally

            Dim bolClose As Boolean
            bolClose = con.Close

            cmd = Nothing
            con = Nothing
        End Try

        Return (xmlds)

    End Function

    Public Function GetData_XmlStructure_FormSH7(ByVal Fyear As Integer) As DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim xmlds As New Data.DataSet
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList
        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region


                cmd = New Data.OleDb.OleDbCommand

                ' SH7 needs five result sets, all gathered in one round of GetDataSet on a single
                ' open connection.
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,WidthPattern,SrNo from MasterDetail_SH7 ")
                arrcol.Add("XMLStructureMas_SH7")
                ' This reads MasterDetail_SH7 again, the same table as the line above, but with
                ' Tooltip added, under its own name DocSummary_SH7. Both column sets therefore
                ' come back side by side from one table.
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,Tooltip,WidthPattern,SrNo from MasterDetail_SH7")
                arrcol.Add("DocSummary_SH7")
                ' The three SH7 detail reads share one eight-column shape ending in DefaultValue,
                ' with no WidthPattern or SrNo. Their names are SH7_SEBIMaster, SH7_MA_TD and
                ' SH7_MP_TD.
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,DefaultValue from SH7_SEBIMaster")
                arrcol.Add("SH7_SEBIMaster")
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,DefaultValue from SH7_MA_TableDetail")
                arrcol.Add("SH7_MA_TD")
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,DefaultValue from SH7_MP_TableDetail")
                arrcol.Add("SH7_MP_TD")

                cmd.CommandType = CommandType.Text
                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)


            End If

        Catch ex As Exception

        Finally

            Dim bolClose As Boolean
            bolClose = con.Close
            cmd = Nothing
            con = Nothing
        End Try

        Return (xmlds)
    End Function

    Public Function GetData_XmlStructure_FormGNL2(ByVal Fyear As Integer) As DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim xmlds As New Data.DataSet
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList

        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand

                ' The GNL2 structure and its SHA variant are read in the same nine columns. The
                ' second result is named XMLStructureMasSHHA_GNL2 (with a doubled H), which
                ' callers must match as written.
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,WidthPattern,SrNo from MasterDetail_GNL2 ")
                arrcol.Add("XMLStructureMas_GNL2")
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,WidthPattern,SrNo from MasterDetailSHA_GNL2 ")
                arrcol.Add("XMLStructureMasSHHA_GNL2")
                ' The third query and its name come from A.h.bj rather than from literals. They
                ' are still added as a pair, so positional pairing holds for them.
                arrtbl.Add(A.h.bj(281185))
                arrcol.Add(A.h.bj(281315))

                cmd.CommandType = CommandType.Text
                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)
            End If

        Catch ex As Exception

        Finally


            con.Close()
            cmd = Nothing
            con = Nothing
        End Try

        Return (xmlds)
    End Function

    Public Function GetData_XmlStructure_FormGNL3(ByVal Fyear As Integer) As DataSet
        Dim xmlds As New DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList

        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand
                ' The GNL3 structure is paired with the full country list.
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,WidthPattern,SrNo from MasterDetail_GNL3 ")
                arrcol.Add("XMLStructureMas_GNL3")
                ' select * returns whatever columns Country_Code_Master has, so this result's
                ' shape follows the table rather than this code. The same query appears in many
                ' methods here.
                arrtbl.Add("select * from Country_Code_Master")
                arrcol.Add("Country_Code_Master")
                cmd.CommandType = CommandType.Text

                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)

            End If

        Catch ex As Exception

        Finally
            Dim bolClose As Boolean
            bolClose = con.Close
            cmd = Nothing
            con = Nothing
        End Try

        Return xmlds
    End Function

    Public Function GetData_XmlStructure_FormMGT14(ByVal Fyear As Integer) As DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim xmlds As New Data.DataSet
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList

        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand

                ' The Form 23 (MGT-14) XML layout, under the name the BLL copies for the XML writer.
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,WidthPattern,SrNo from MasterDetail_MGT14 ")
                arrcol.Add("TempData_Form23")
                ' The layout Generate writes when the resolutions are merged, under the name the BLL copies.
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,WidthPattern,SrNo from MasterDetail_MGT14_ProReso ")
                arrcol.Add("TempData_Form23_ProReso")
                ' MGT14 gathers five result sets in one call: the structure, its document summary,
                ' countries, industrial activity codes and resolution-purpose codes.
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,WidthPattern,SrNo from MasterDetail_MGT14 ")
                arrcol.Add("XMLStructureMas_MGT14")
                ' The document summary here is named DocSummary_MGT14. This differs from CHG4,
                ' which files its own summary under NameOfChargeHolder_Code.
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,Tooltip,FixedValue from DocumentSummary_MGT14")
                arrcol.Add("DocSummary_MGT14")
                arrtbl.Add("select * from Country_Code_Master")
                arrcol.Add("Country_Code_Master")
                ' The last two queries equal the ones run alone by Getdata_IndusActivity and
                ' GetData_PurposeOfReso_Form23, under the same names. An MGT14 caller needs
                ' neither of those extra calls.
                arrtbl.Add("select IndustrialActivity_Code from IndustrialActivity_Master ")
                arrcol.Add("IndustrialActivity_Code")
                arrtbl.Add("select PurposeOfResolution_Code from PurposeOfResolution_Master ")
                arrcol.Add("PurposeOfResolution_Code")
                cmd.CommandType = CommandType.Text

                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)

            End If

        Catch ex As Exception

        Finally

            Dim bolClose As Boolean
            bolClose = con.Close
            cmd = Nothing
            con = Nothing
        End Try

        Return xmlds
    End Function

    Public Function GetData_XmlStructure_FormDIR12(ByVal Fyear As Integer) As DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim xmlds As New Data.DataSet
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList
        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand

                ' Reads the DIR12 structure and the full country list, under the names
                ' XMLStructureMas_DIR12 and Country_Code_Master.
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,WidthPattern,SrNo from MasterDetail_DIR12 ")
                arrcol.Add("XMLStructureMas_DIR12")
                arrtbl.Add("select * from Country_Code_Master")
                arrcol.Add("Country_Code_Master")
                cmd.CommandType = CommandType.Text
                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)
            End If

        Catch ex As Exception

        Finally
            Dim bolClose As Boolean
            bolClose = con.Close
            cmd = Nothing
            con = Nothing
        End Try

        Return xmlds
    End Function

    Public Function GetData_XmlStructure_FormDIR3() As DataSet
        Dim xmlds As New Data.DataSet
        Dim cmd As Data.OleDb.OleDbCommand

        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList

        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand

                ' This method takes no arguments, so the fixed DIR3 table and the country list are
                ' all it can return.
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,WidthPattern,SrNo from MasterDetail_DIR3")
                arrcol.Add("XMLStructureMas_DIR3")
                arrtbl.Add("select * from Country_Code_Master")
                arrcol.Add("Country_Code_Master")
                cmd.CommandType = CommandType.Text
                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)

            End If

        Catch ex As Exception

        Finally
            Dim bolClose As Boolean
            bolClose = con.Close
            cmd = Nothing
            con = Nothing
        End Try

        Return xmlds
    End Function

    Public Function GetData_XmlStructure_FormDIR3KYC() As DataSet
        Dim xmlds As New Data.DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList

        Try
#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand
                ' This is the DIR3 pattern applied to MasterDetail_DIR3KYC, again with the full
                ' country list.
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,WidthPattern,SrNo from MasterDetail_DIR3KYC")
                arrcol.Add("XMLStructureMas_DIR3KYC")
                arrtbl.Add("select * from Country_Code_Master")
                arrcol.Add("Country_Code_Master")
                cmd.CommandType = CommandType.Text
                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)
            End If

        Catch ex As Exception

        Finally
            Dim bolClose As Boolean
            bolClose = con.Close

            cmd = Nothing
            con = Nothing
        End Try
        Return xmlds
    End Function

    Public Function GetData_XmlStructure_FormCHG1(ByVal Fyear As Integer) As DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim xmlds As New Data.DataSet
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList

        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand
                ' CHG1 reads two structure tables, MasterDetail_CHG1 and MasterDetail2_CHG1, named
                ' XMLStructureMas_CHG1 and XMLStructureMas_CHG12.
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,WidthPattern,SrNo from MasterDetail_CHG1 ")
                arrcol.Add("XMLStructureMas_CHG1")
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,WidthPattern,SrNo from MasterDetail2_CHG1 ")
                arrcol.Add("XMLStructureMas_CHG12")
                arrtbl.Add("select * from Country_Code_Master")
                arrcol.Add("Country_Code_Master")
                ' CHG1 also pulls two CHG4 tables. The name list comes from MasterDetailName_CHG4,
                ' which GetData_NameOfCategory_Form8 also reads, and the document summary comes
                ' from DocumentSummary_CHG4, under the same NameOfChargeHolder_Code name
                ' GetData_XmlStructure_FormCHG4 uses.
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType from MasterDetailName_CHG4 ")
                arrcol.Add("XMLStructureMasName_CHG4")
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType,Tooltip,FixedValue from DocumentSummary_CHG4")
                arrcol.Add("NameOfChargeHolder_Code")
                cmd.CommandType = CommandType.Text
                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)

            End If

        Catch ex As Exception

        Finally

            con.Close()

            cmd = Nothing
            con = Nothing
        End Try

        Return xmlds
    End Function


    Public Function GetData_NameOfChrgHldr_Form17() As DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim xmlds As New Data.DataSet
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList
        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand

                ' This one-column charge-holder list shares its name with the CHG4
                ' document-summary read. See the note in GetData_XmlStructure_FormCHG4 before
                ' keying on it.
                arrtbl.Add("select NameOfChargeHolder_Code from NameOfChargeHolder_Master")
                arrcol.Add("NameOfChargeHolder_Code")

                cmd.CommandType = CommandType.Text
                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)

            End If

        Catch ex As Exception

        Finally

            Dim bolClose As Boolean
            bolClose = con.Close


            cmd = Nothing
            con = Nothing
        End Try

        Return (xmlds)
    End Function
    Public Function Getdata_IndusActivity() As DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim xmlds As New Data.DataSet
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList
        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand

                ' This query is the same one GetData_IndusAct_Form23 and
                ' GetData_XmlStructure_FormMGT14 run, apart from a trailing space. All three
                ' return the codes under the name IndustrialActivity_Code.
                arrtbl.Add("select IndustrialActivity_Code from IndustrialActivity_Master")
                arrcol.Add("IndustrialActivity_Code")

                cmd.CommandType = CommandType.Text
                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)

            End If

        Catch ex As Exception

        Finally
            con.Close()

            cmd = Nothing
            con = Nothing
        End Try

        Return (xmlds)
    End Function
    Public Function GetData_NameOfCategory_Form8(ByVal Fyear As Integer) As DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim xmlds As New Data.DataSet
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList
        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand

                ' Reads the seven-column name list from MasterDetailName_CHG4, with no
                ' WidthPattern or SrNo. The name XMLStructureMasName_CHG4 matches the fourth
                ' result of GetData_XmlStructure_FormCHG1.
                arrtbl.Add("select SchemeName,MasterNamespace,ElementName,Attibutes,Children,Mandatory,DataType from MasterDetailName_CHG4 ")
                arrcol.Add("XMLStructureMasName_CHG4")
                cmd.CommandType = CommandType.Text
                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)

            End If

        Catch ex As Exception

        Finally

            Dim bolClose As Boolean
            bolClose = con.Close

            cmd = Nothing
            con = Nothing
        End Try

        Return (xmlds)
    End Function

    Public Function GetData_PurposeOfReso_Form23(ByVal Fyear As Integer) As DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim xmlds As New Data.DataSet
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList

        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region
                cmd = New Data.OleDb.OleDbCommand

                ' Resolution-purpose codes are returned under the name PurposeOfResolution_Code,
                ' which is the same name MGT14 gives them.
                arrtbl.Add("select PurposeOfResolution_Code from PurposeOfResolution_Master ")
                arrcol.Add("PurposeOfResolution_Code")
                cmd.CommandType = CommandType.Text
                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)
            End If

        Catch ex As Exception

        Finally

            con.Close()
            cmd = Nothing
            con = Nothing
        End Try

        Return (xmlds)
    End Function


    Public Function GetData_IndusAct_Form23(ByVal Fyear As Integer) As DataSet

        Dim xmlds As New Data.DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList

        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand

                ' Industrial-activity codes are returned under the name IndustrialActivity_Code.
                ' The query is the same one Getdata_IndusActivity runs.
                arrtbl.Add("select IndustrialActivity_Code from IndustrialActivity_Master ")
                arrcol.Add("IndustrialActivity_Code")

                cmd.CommandType = Data.CommandType.Text

                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)
            End If
        Catch ex As Exception

        Finally
            Dim bolClose As Boolean
            bolClose = con.Close

            cmd = Nothing
            con = Nothing
        End Try
        Return xmlds
    End Function


    Public Function GetData_Form18_Roc(ByVal Fyear As Integer) As DataSet

        Dim xmlds As New Data.DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList

        Try
#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand

                ' The first result matches the fourth query of GetData_XmlStructure_FormINC22. Its
                ' six columns omit SchemeName, Attibutes and WidthPattern.
                arrtbl.Add("select MasterNamespace,ElementName,Children,Mandatory,DataType,SrNo from MasterDetail1_23")
                arrcol.Add("XMLStructureMas_231")

                ' The RoC codes are named Country_Code_Master here. Code reading this DataSet by
                ' that name gets a single RoCCode column, not the country table.
                arrtbl.Add("select RoCCode from ROC_Master_23")
                arrcol.Add("Country_Code_Master")

                cmd.CommandType = Data.CommandType.Text

                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)

            End If
        Catch ex As Exception

        Finally
            Dim bolClose As Boolean
            bolClose = con.Close

            cmd = Nothing
            con = Nothing
        End Try
        Return xmlds
    End Function

    Public Function GetDataSubwork() As Data.DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim xmlds As New Data.DataSet
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList
        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand

                ' The sub-work lookup has two columns, SWCode and SWDescription, under the name
                ' SubWorkType_Master.
                arrtbl.Add("select SWCode,SWDescription from SubWorkType_Master")
                arrcol.Add("SubWorkType_Master")

                cmd.CommandType = Data.CommandType.Text
                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)
            End If

        Catch ex As Exception

        Finally
            Dim bolClose As Boolean
            bolClose = con.Close

            cmd = Nothing
            con = Nothing
        End Try
        Return xmlds
    End Function

    Public Function GetData_Form18_District() As DataSet

        Dim xmlds As New Data.DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList

        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand

                ' The result is named DistrictCode here. INC22, AOC4 and MGT7 name the same query
                ' DistrictMaster.
                arrtbl.Add("select DistrictCode from District_Master")
                arrcol.Add("DistrictCode")


                cmd.CommandType = Data.CommandType.Text

                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)

            End If
        Catch ex As Exception

        Finally
            Dim bolClose As Boolean
            bolClose = con.Close

            cmd = Nothing
            con = Nothing
        End Try
        Return xmlds
    End Function
    Public Function GetData_CountryCodeMaster() As DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim xmlds As New Data.DataSet
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList

        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand

                ' This is the standalone country list. Its name matches the country read inside
                ' the form methods, so one consumer can serve both.
                arrtbl.Add("select * from Country_Code_Master")
                arrcol.Add("Country_Code_Master")
                cmd.CommandType = CommandType.Text
                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)

            End If

        Catch ex As Exception

        Finally

            con.Close()

            cmd = Nothing
            con = Nothing
        End Try

        Return (xmlds)
    End Function
    Public Function GetdataPresentation(ByVal Fyear As Integer) As DataSet
        Dim xmlds As New Data.DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList

        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand

                ' Fyear is appended with no underscore, so 2016 reads "select * from
                ' DocumentSummary2016 ". select * lets that year's table decide the columns. The
                ' result is named XMLStructureMas, the same name GetdataPDFGeneration uses.
                arrtbl.Add("select * from DocumentSummary" & Fyear & " ")
                arrcol.Add("XMLStructureMas")

                cmd.CommandType = CommandType.Text

                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)

            End If

        Catch ex As Exception

        Finally

            Dim bolClose As Boolean
            bolClose = con.Close

            cmd = Nothing
            con = Nothing
        End Try

        Return xmlds
    End Function
    Public Function GetdataPDFGenerationAOC4() As DataSet
        Dim xmlds As New DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList

        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand

                ' Scheme_AOC_4 is read twice. Here it is read in seven columns with IFSCCode
                ' fifth; at the end of the list it is read as IFSCCode alone, under the name
                ' IFSCCodeAOC4.
                arrtbl.Add("select IFSCReg_Yes,BSRCode,USRCode,BenfName,IFSCCode,Financialyear,Quarter from Scheme_AOC_4")
                arrcol.Add("Scheme_AOC_4")

                ' Of the three AOC4 PDF methods, only this one and GetdataPDFGenerationAOC4New
                ' include the ProductSchemeMaster codes. GetdataPDFGenerationAOCNew omits them.
                arrtbl.Add("select SchemeCode,SchemeName from ProductSchemeMaster")
                arrcol.Add("ProductSchemeMaster")

                arrtbl.Add("select DistrictCode from District_Master")
                arrcol.Add("DistrictMaster")

                arrtbl.Add("select * from Country_Code_Master")
                arrcol.Add("Country_Code_Master")

                arrtbl.Add("select IFSCCode from Scheme_AOC_4")
                arrcol.Add("IFSCCodeAOC4")

                cmd.CommandType = CommandType.Text

                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)

            End If

        Catch ex As Exception

        Finally

            Dim bolClose As Boolean
            bolClose = con.Close

            cmd = Nothing
            con = Nothing
        End Try

        Return xmlds
    End Function

    Public Function GetdataPDFGenerationAOC4New() As DataSet
        Dim xmlds As New DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList

        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand

                ' The AOC4New column list adds IncomeTax and moves IFSCCode to the end. Code that
                ' reads columns by position gets a different order than from
                ' GetdataPDFGenerationAOC4.
                arrtbl.Add("select IFSCReg_Yes,BSRCode,USRCode,BenfName,Financialyear,Quarter,IncomeTax,IFSCCode from Scheme_AOC_4")
                arrcol.Add("Scheme_AOC_4")

                arrtbl.Add("select SchemeCode,SchemeName from ProductSchemeMaster")
                arrcol.Add("ProductSchemeMaster")

                arrtbl.Add("select DistrictCode from District_Master")
                arrcol.Add("DistrictMaster")

                arrtbl.Add("select * from Country_Code_Master")
                arrcol.Add("Country_Code_Master")

                arrtbl.Add("select IFSCCode from Scheme_AOC_4")
                arrcol.Add("IFSCCodeAOC4")

                cmd.CommandType = CommandType.Text

                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)

            End If

        Catch ex As Exception

        Finally

            con.Close()
            cmd = Nothing
            con = Nothing
        End Try

        Return xmlds
    End Function
    Public Function GetdataPDFGenerationMGT7() As DataSet
        Dim xmlds As New DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList

        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand
                ' The MGT-7 XML layout, under the name the BLL copies for the XML writer.
                arrtbl.Add("select * from XMLMGT7")
                arrcol.Add("XMLMGT7")

                ' The five MGT7 results are the scheme row, district codes, the
                ' MemberAuditorRelated column, disposal-mode codes and countries.
                ' GetdataPDFImportMGT7New queues exactly the same five queries.
                arrtbl.Add("select FinancialYear, PendAGMOrNot, AGMNotHeldUDApplied, DidCompanyHoldAGM, CompanyConductedGeneralMeeting, PendAGMOrNot, Remarks from Scheme_mgt_7")
                arrcol.Add("Scheme_mgt_7")

                arrtbl.Add("select DistrictCode from District_Master")
                arrcol.Add("DistrictMaster")

                ' MemberAuditorRelated from Scheme_mgt_7 is registered under
                ' BusinessActivity_Master. Getdata_BusnessActivity uses that name for the real
                ' business-activity code list.
                arrtbl.Add("select MemberAuditorRelated from Scheme_mgt_7")
                arrcol.Add("BusinessActivity_Master")

                arrtbl.Add("select ModeCode from Mode_of_Disposal_Master")
                arrcol.Add("Mode_of_Disposal_Master")

                arrtbl.Add("select * from Country_Code_Master")
                arrcol.Add("Country_Code_Master")

                cmd.CommandType = CommandType.Text

                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)

            End If

        Catch ex As Exception

        Finally

            Dim bolClose As Boolean
            bolClose = con.Close

            cmd = Nothing
            con = Nothing
        End Try

        Return xmlds
    End Function


    Public Function GetdataPDFImportMGT7() As DataSet
        Dim xmlds As New DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList

        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand

                ' The import variant reads SeventhMailCC and CopyOfAuditor in addition to the AGM
                ' fields, and lists Remarks earlier than the generation variant does.
                arrtbl.Add("select FinancialYear, SeventhMailCC, CopyOfAuditor, Remarks, PendAGMOrNot, AGMNotHeldUDApplied, DidCompanyHoldAGM, CompanyConductedGeneralMeeting from Scheme_mgt_7")
                arrcol.Add("Scheme_mgt_7")

                arrtbl.Add("select DistrictCode from District_Master")
                arrcol.Add("DistrictMaster")

                arrtbl.Add("select MemberAuditorRelated from Scheme_mgt_7")
                arrcol.Add("BusinessActivity_Master")

                arrtbl.Add("select ModeCode from Mode_of_Disposal_Master")
                arrcol.Add("Mode_of_Disposal_Master")

                arrtbl.Add("select * from Country_Code_Master")
                arrcol.Add("Country_Code_Master")

                cmd.CommandType = CommandType.Text

                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)

            End If

        Catch ex As Exception

        Finally

            con.Close()

            cmd = Nothing
            con = Nothing
        End Try

        Return xmlds
    End Function

    Public Function GetdataPDFImportMGT7New() As DataSet
        Dim xmlds As New DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList

        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand

                ' This scheme query and the four that follow are the same as those in
                ' GetdataPDFGenerationMGT7.
                arrtbl.Add("select FinancialYear, PendAGMOrNot, AGMNotHeldUDApplied, DidCompanyHoldAGM, CompanyConductedGeneralMeeting, PendAGMOrNot, Remarks from Scheme_mgt_7")
                arrcol.Add("Scheme_mgt_7")

                arrtbl.Add("select DistrictCode from District_Master")
                arrcol.Add("DistrictMaster")

                arrtbl.Add("select MemberAuditorRelated from Scheme_mgt_7")
                arrcol.Add("BusinessActivity_Master")

                arrtbl.Add("select ModeCode from Mode_of_Disposal_Master")
                arrcol.Add("Mode_of_Disposal_Master")

                arrtbl.Add("select * from Country_Code_Master")
                arrcol.Add("Country_Code_Master")

                cmd.CommandType = CommandType.Text

                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)

            End If

        Catch ex As Exception

        Finally

            Dim bolClose As Boolean
            bolClose = con.Close

            cmd = Nothing
            con = Nothing
        End Try

        Return xmlds
    End Function
    Public Function Getdata_BusnessActivity() As DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim xmlds As New Data.DataSet
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList
        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region

                cmd = New Data.OleDb.OleDbCommand

                ' Returns business-activity codes with descriptions together with the
                ' disposal-mode codes, the same ModeCode query the MGT7 methods run.
                arrtbl.Add("select BusinessActivityCode,BusinessActivityDescription from BusinessActivity_Master")
                arrcol.Add("BusinessActivity_Master")
                arrtbl.Add("select ModeCode from Mode_of_Disposal_Master")
                arrcol.Add("Mode_of_Disposal_Master")
                cmd.CommandType = Data.CommandType.Text
                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)
            End If

        Catch ex As Exception

        Finally
            Dim bolClose As Boolean
            bolClose = con.Close

            cmd = Nothing
            con = Nothing
        End Try

        Return (xmlds)
    End Function

    Public Function GetdataPDFGenerationAOCNew() As DataSet
        Dim xmlds As New DataSet
        Dim cmd As Data.OleDb.OleDbCommand
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Dim arrtbl As New ArrayList
        Dim arrcol As New ArrayList

        Try

#Region "Connection open"
            If con.Open() = True Then
#End Region
                cmd = New Data.OleDb.OleDbCommand
                ' This matches GetdataPDFGenerationAOC4New without the ProductSchemeMaster query.
                ' Both lists still stay paired, at four entries each.
                arrtbl.Add("select IFSCReg_Yes,BSRCode,USRCode,BenfName,Financialyear,Quarter,IncomeTax,IFSCCode from Scheme_AOC_4")
                arrcol.Add("Scheme_AOC_4")

                arrtbl.Add("select DistrictCode from District_Master")
                arrcol.Add("DistrictMaster")

                arrtbl.Add("select * from Country_Code_Master")
                arrcol.Add("Country_Code_Master")

                arrtbl.Add("select IFSCCode from Scheme_AOC_4")
                arrcol.Add("IFSCCodeAOC4")

                cmd.CommandType = CommandType.Text

                xmlds = con.GetDataSet(cmd, arrtbl, arrcol)

            End If

        Catch ex As Exception

        Finally

            Dim bolClose As Boolean
            bolClose = con.Close

            cmd = Nothing
            con = Nothing
        End Try

        Return xmlds
    End Function

#Region "dispose"
    'Implement IDisposable.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Dispose(True) only sets the flag. SuppressFinalize then tells the runtime not to run a
        ' finalizer for this instance.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Whatever value disposing has, the method ends with disposed set to True, so calling Dispose
    ''' again leaves the same state.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
        End If
        Me.disposed = True
    End Sub

#End Region

    ''' <summary>
    ''' The AOC-4 XML layout (XMLAOC4Data) with the values saved for the year and form type, under the
    ''' name the AOC-4 XML writer walks ("data").
    ''' </summary>
    Public Function GetData_XmlStructure_FormAOC4(ByVal Fyear As Integer, ByVal FormType As String) As DataSet
        Dim xmlds As New DataSet
        Dim con As New ConClass(DatabaseSetup.DBXmlTemplate)
        Try
            If con.Open() = True Then
                Dim cmd As New Data.OleDb.OleDbCommand
                cmd.Parameters.AddWithValue("@Fyear", Fyear.ToString)
                cmd.Parameters.AddWithValue("@FormType", FormType)
                xmlds = con.GetDataSet(cmd, New ArrayList From {"select * from XMLAOC4Data where Fyear is null or (Fyear = ? and FlagC1 = ?)"}, New ArrayList From {"data"})
            End If
        Catch ex As Exception
        Finally
            con.Close()
        End Try
        Return xmlds
    End Function
End Class
