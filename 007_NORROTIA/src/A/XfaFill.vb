' XfaForm.FillXfaForm, which iTextSharp.LGPLv2.Core lacks: the XML data file of an e-form is put in
' the form's XFA data set (xfa:datasets/xfa:data) in place of the data it held, as iText does.
Imports System.Runtime.CompilerServices
Imports System.Xml
Imports iTextSharp.text.pdf

Namespace Global.A

    Friend Module XfaFill
        Private Const XfaDataSchema As String = "http://www.xfa.org/schema/xfa-data/1.0/"

        <Extension()>
        Friend Sub FillXfaForm(ByVal xfa As XfaForm, ByVal xmlPath As String)
            ' With no resolver, external references such as DTDs in the data file are not fetched
            ' when it is loaded.
            Dim source As New XmlDocument With {.XmlResolver = Nothing}
            source.Load(xmlPath)
            Dim datasets As XmlNode = xfa.DatasetsNode
            Dim data As XmlNode = Nothing
            For Each n As XmlNode In datasets.ChildNodes
                ' The data node is matched by local name and namespace, so any prefix the form
                ' uses is accepted.
                If n.NodeType = XmlNodeType.Element AndAlso n.LocalName = "data" AndAlso n.NamespaceURI = XfaDataSchema Then
                    data = n
                    Exit For
                End If
            Next
            If data Is Nothing Then
                data = datasets.OwnerDocument.CreateElement("xfa:data", XfaDataSchema)
                datasets.AppendChild(data)
            End If
            ' A node from another document cannot be inserted directly; it must first be imported
            ' into the datasets' document.
            Dim imported As XmlNode = datasets.OwnerDocument.ImportNode(source.DocumentElement, True)
            Dim first As XmlNode = Nothing
            For Each n As XmlNode In data.ChildNodes
                If n.NodeType = XmlNodeType.Element Then
                    first = n
                    Exit For
                End If
            Next
            ' Only the first element child is replaced; any other children of the data node stay.
            If first Is Nothing Then data.AppendChild(imported) Else data.ReplaceChild(imported, first)
            ' iTextSharp checks this flag before writing the changed data set back.
            xfa.Changed = True
        End Sub
    End Module

End Namespace
