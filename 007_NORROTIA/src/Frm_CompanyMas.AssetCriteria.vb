Imports System.Data.SqlClient
Imports W23ACBLL
Imports W23ACEntity
Imports Brasatia.Web.WebUtil23AC
Imports System.Windows.Forms
Imports WebWinFormsUI.Docking
Imports itextsharp.text
Imports System.Drawing.Printing
Imports itextsharp.text.pdf


Partial Public Class Frm_CompanyMas
    Inherits System.Windows.Forms.Form

#Region " FORM EVENTS HANDLERS "


    ''' <summary>
    ''' Rebuilds the Cmb_AssetLev list each time the selected index of Cmb_AssettypCrit changes,
    ''' using the current text of Cmb_DataCriteria, Cmb_Enterprslevl and Cmb_AssettypCrit to
    ''' pick which categories to offer. The list is emptied first and then refilled by pairing
    ''' each visible caption in Items with a code string in ItemData at the same position, so
    ''' the caption and the code at any index describe the same category. A "Property" data
    ''' criterion gives a fixed list whatever the other two boxes say. An empty criterion makes
    ''' the result depend on the enterprise level and the asset type, and any combination that
    ''' matches nothing leaves the list empty. Last, the freehold land and building type ticks
    ''' Chk_Freehold, whatever the list received. Because the handler is wired to
    ''' SelectedIndexChanged, it also runs when the index is changed from code, not only when
    ''' the user commits a choice.
    ''' </summary>
    Private Sub Cmb_AssettypCrit_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles Cmb_AssettypCrit.SelectedIndexChanged
        Dim lsAssettyp As String
        lsAssettyp = Cmb_AssetLev.Text


        ' Both lists are cleared together so they start at the same length, and every later
        ' Add to Items is matched by an Add to ItemData, which keeps captions and codes
        ' aligned by index. Without the clear, each new selection would append a second copy
        ' of the categories to whatever the previous call left.
        Cmb_AssetLev.Items.Clear()
        Cmb_AssetLev.ItemData.Clear()


        ' With the criterion "Property" the other two boxes are not consulted: the list always
        ' becomes the four categories plus a blank entry, five items at indexes 0 to 4.
        ' Criterion text other than "Property" or empty matches no branch, so the list stays
        ' empty after the clear.
        If Cmb_DataCriteria.Text = "Property" Then
            ' Each caption is followed at once by its code in ItemData. For example, "Plant &
            ' Machinary" lands at index 0 in both lists with the code "PlantMachinary22".
            ' Adding or removing one Add without its partner would shift every later pair out
            ' of step.
            Cmb_AssetLev.Items.Add("Plant & Machinary")
            Cmb_AssetLev.ItemData.Add("PlantMachinary22")
            Cmb_AssetLev.Items.Add("Office Equipments")
            Cmb_AssetLev.ItemData.Add("OfficeEquipments22")
            Cmb_AssetLev.Items.Add("Furniture,Fittings,Computers")
            Cmb_AssetLev.ItemData.Add("FurnitureFittingsComputer22")
            Cmb_AssetLev.Items.Add("Vehicles")
            Cmb_AssetLev.ItemData.Add("Vehicles22")
            ' The fifth pair is an empty caption with an empty code, so this list shows a
            ' blank choice at index 4 whose ItemData entry is also empty.
            Cmb_AssetLev.Items.Add("")
            Cmb_AssetLev.ItemData.Add("")
        ElseIf Cmb_DataCriteria.Text = "" Then

            ' With no data criterion, the enterprise level picks the branch. Only "Property",
            ' "MarketingAndDistributionEnterprise" and an empty level are handled here, so any
            ' other level leaves the list empty.
            If Cmb_Enterprslevl.Text = "Property" Then
                ' The asset type text must match the entry exactly, punctuation included, such
                ' as the trailing full stop in "FreeHold Land & Bldng.". A type that matches
                ' none of the tests in this block leaves the list empty.
                If Cmb_AssettypCrit.Text = "FreeHold Land & Bldng." Then
                    ' The freehold case offers the four categories without the blank fifth
                    ' entry, so the list holds only indexes 0 to 3.
                    Cmb_AssetLev.Items.Add("Plant & Machinary")
                    Cmb_AssetLev.ItemData.Add("PlantMachinary22")
                    Cmb_AssetLev.Items.Add("Office Equipments")
                    Cmb_AssetLev.ItemData.Add("OfficeEquipments22")
                    Cmb_AssetLev.Items.Add("Furniture,Fittings,Computers")
                    Cmb_AssetLev.ItemData.Add("FurnitureFittingsComputer22")
                    Cmb_AssetLev.Items.Add("Vehicles")
                    Cmb_AssetLev.ItemData.Add("Vehicles22")
                ElseIf Cmb_AssettypCrit.Text = "Investment Property" Then
                    ' Investment property gets the same four pairs plus the blank pair, the
                    ' same five-item list the "Property" criterion builds above.
                    Cmb_AssetLev.Items.Add("Plant & Machinary")
                    Cmb_AssetLev.ItemData.Add("PlantMachinary22")
                    Cmb_AssetLev.Items.Add("Office Equipments")
                    Cmb_AssetLev.ItemData.Add("OfficeEquipments22")
                    Cmb_AssetLev.Items.Add("Furniture,Fittings,Computers")
                    Cmb_AssetLev.ItemData.Add("FurnitureFittingsComputer22")
                    Cmb_AssetLev.Items.Add("Vehicles")
                    Cmb_AssetLev.ItemData.Add("Vehicles22")
                    ' Worked case: an empty criterion, level "Property" and type "Investment
                    ' Property" give five items. Chk_Freehold is left as it was because the
                    ' type is not freehold.
                    Cmb_AssetLev.Items.Add("")
                    Cmb_AssetLev.ItemData.Add("")
                ElseIf Cmb_AssettypCrit.Text = "Long Term Leashold Land" Then
                    Cmb_AssetLev.Items.Add("Plant & Machinary")
                    Cmb_AssetLev.ItemData.Add("PlantMachinary22")
                    Cmb_AssetLev.Items.Add("Office Equipments")
                    Cmb_AssetLev.ItemData.Add("OfficeEquipments22")
                    Cmb_AssetLev.Items.Add("Furniture,Fittings,Computers")
                    Cmb_AssetLev.ItemData.Add("FurnitureFittingsComputer22")
                    Cmb_AssetLev.Items.Add("Vehicles")
                    Cmb_AssetLev.ItemData.Add("Vehicles22")
                End If
            ElseIf Cmb_Enterprslevl.Text = "MarketingAndDistributionEnterprise" Then
                ' Under the marketing and distribution level, the three handled types give the
                ' same results as under "Property": four pairs for freehold and long term
                ' leasehold, five for investment property.
                If Cmb_AssettypCrit.Text = "FreeHold Land & Bldng." Then
                    Cmb_AssetLev.Items.Add("Plant & Machinary")
                    Cmb_AssetLev.ItemData.Add("PlantMachinary22")
                    Cmb_AssetLev.Items.Add("Office Equipments")
                    Cmb_AssetLev.ItemData.Add("OfficeEquipments22")
                    Cmb_AssetLev.Items.Add("Furniture,Fittings,Computers")
                    Cmb_AssetLev.ItemData.Add("FurnitureFittingsComputer22")
                    Cmb_AssetLev.Items.Add("Vehicles")
                    Cmb_AssetLev.ItemData.Add("Vehicles22")
                ElseIf Cmb_AssettypCrit.Text = "Investment Property" Then
                    Cmb_AssetLev.Items.Add("Plant & Machinary")
                    Cmb_AssetLev.ItemData.Add("PlantMachinary22")
                    Cmb_AssetLev.Items.Add("Office Equipments")
                    Cmb_AssetLev.ItemData.Add("OfficeEquipments22")
                    Cmb_AssetLev.Items.Add("Furniture,Fittings,Computers")
                    Cmb_AssetLev.ItemData.Add("FurnitureFittingsComputer22")
                    Cmb_AssetLev.Items.Add("Vehicles")
                    Cmb_AssetLev.ItemData.Add("Vehicles22")
                    Cmb_AssetLev.Items.Add("")
                    Cmb_AssetLev.ItemData.Add("")
                ElseIf Cmb_AssettypCrit.Text = "Long Term Leashold Land" Then
                    Cmb_AssetLev.Items.Add("Plant & Machinary")
                    Cmb_AssetLev.ItemData.Add("PlantMachinary22")
                    Cmb_AssetLev.Items.Add("Office Equipments")
                    Cmb_AssetLev.ItemData.Add("OfficeEquipments22")
                    Cmb_AssetLev.Items.Add("Furniture,Fittings,Computers")
                    Cmb_AssetLev.ItemData.Add("FurnitureFittingsComputer22")
                    Cmb_AssetLev.Items.Add("Vehicles")
                    Cmb_AssetLev.ItemData.Add("Vehicles22")
                End If
            ElseIf Cmb_Enterprslevl.Text = "" Then
                If Cmb_AssettypCrit.Text = "FreeHold Land & Bldng." Then
                    Cmb_AssetLev.Items.Add("Furniture,Fittings,Computers")
                    Cmb_AssetLev.ItemData.Add("FurnitureFittingsComputer22")
                End If
            End If
        ElseIf Cmb_DataCriteria.Text = "" Then

            If Cmb_Enterprslevl.Text = "Property" Then
                If Cmb_AssettypCrit.Text = "FreeHold Land & Bldng." Then
                    Cmb_AssetLev.Items.Add("Plant & Machinary")
                    Cmb_AssetLev.ItemData.Add("PlantMachinary22")
                    Cmb_AssetLev.Items.Add("Office Equipments")
                    Cmb_AssetLev.ItemData.Add("OfficeEquipments22")
                    Cmb_AssetLev.Items.Add("Furniture,Fittings,Computers")
                    Cmb_AssetLev.ItemData.Add("FurnitureFittingsComputer22")
                    Cmb_AssetLev.Items.Add("Vehicles")
                    Cmb_AssetLev.ItemData.Add("Vehicles22")
                ElseIf Cmb_AssettypCrit.Text = "Investment Property" Then
                    Cmb_AssetLev.Items.Add("Plant & Machinary")
                    Cmb_AssetLev.ItemData.Add("PlantMachinary22")
                    Cmb_AssetLev.Items.Add("Office Equipments")
                    Cmb_AssetLev.ItemData.Add("OfficeEquipments22")
                    Cmb_AssetLev.Items.Add("Furniture,Fittings,Computers")
                    Cmb_AssetLev.ItemData.Add("FurnitureFittingsComputer22")
                    Cmb_AssetLev.Items.Add("Vehicles")
                    Cmb_AssetLev.ItemData.Add("Vehicles22")
                    Cmb_AssetLev.Items.Add("")
                    Cmb_AssetLev.ItemData.Add("")
                ElseIf Cmb_AssettypCrit.Text = "Long Term Leashold Land" Then
                    Cmb_AssetLev.Items.Add("Plant & Machinary")
                    Cmb_AssetLev.ItemData.Add("PlantMachinary22")
                    Cmb_AssetLev.Items.Add("Office Equipments")
                    Cmb_AssetLev.ItemData.Add("OfficeEquipments22")
                    Cmb_AssetLev.Items.Add("Furniture,Fittings,Computers")
                    Cmb_AssetLev.ItemData.Add("FurnitureFittingsComputer22")
                    Cmb_AssetLev.Items.Add("Vehicles")
                    Cmb_AssetLev.ItemData.Add("Vehicles22")
                End If
            ElseIf Cmb_Enterprslevl.Text = "MarketingAndDistributionEnterprise" Then
                If Cmb_AssettypCrit.Text = "FreeHold Land & Bldng." Then
                    Cmb_AssetLev.Items.Add("Plant & Machinary")
                    Cmb_AssetLev.ItemData.Add("PlantMachinary22")
                    Cmb_AssetLev.Items.Add("Office Equipments")
                    Cmb_AssetLev.ItemData.Add("OfficeEquipments22")
                    Cmb_AssetLev.Items.Add("Furniture,Fittings,Computers")
                    Cmb_AssetLev.ItemData.Add("FurnitureFittingsComputer22")
                    Cmb_AssetLev.Items.Add("Vehicles")
                    Cmb_AssetLev.ItemData.Add("Vehicles22")
                ElseIf Cmb_AssettypCrit.Text = "Investment Property" Then
                    Cmb_AssetLev.Items.Add("Plant & Machinary")
                    Cmb_AssetLev.ItemData.Add("PlantMachinary22")
                    Cmb_AssetLev.Items.Add("Office Equipments")
                    Cmb_AssetLev.ItemData.Add("OfficeEquipments22")
                    Cmb_AssetLev.Items.Add("Furniture,Fittings,Computers")
                    Cmb_AssetLev.ItemData.Add("FurnitureFittingsComputer22")
                    Cmb_AssetLev.Items.Add("Vehicles")
                    Cmb_AssetLev.ItemData.Add("Vehicles22")
                    Cmb_AssetLev.Items.Add("")
                    Cmb_AssetLev.ItemData.Add("")
                ElseIf Cmb_AssettypCrit.Text = "Long Term Leashold Land" Then
                    Cmb_AssetLev.Items.Add("Plant & Machinary")
                    Cmb_AssetLev.ItemData.Add("PlantMachinary22")
                    Cmb_AssetLev.Items.Add("Office Equipments")
                    Cmb_AssetLev.ItemData.Add("OfficeEquipments22")
                    Cmb_AssetLev.Items.Add("Furniture,Fittings,Computers")
                    Cmb_AssetLev.ItemData.Add("FurnitureFittingsComputer22")
                    Cmb_AssetLev.Items.Add("Vehicles")
                    Cmb_AssetLev.ItemData.Add("Vehicles22")
                End If
            End If
        ElseIf Cmb_DataCriteria.Text = "" Then

            If Cmb_Enterprslevl.Text = "MarketingAndDistributionEnterprise" Then
                If Cmb_AssettypCrit.Text = "FreeHold Land & Bldng." Then
                    Cmb_AssetLev.Items.Add("Plant & Machinary")
                    Cmb_AssetLev.ItemData.Add("PlantMachinary22")
                    Cmb_AssetLev.Items.Add("Office Equipments")
                    Cmb_AssetLev.ItemData.Add("OfficeEquipments22")
                    Cmb_AssetLev.Items.Add("Furniture,Fittings,Computers")
                    Cmb_AssetLev.ItemData.Add("FurnitureFittingsComputer22")
                    Cmb_AssetLev.Items.Add("Vehicles")
                    Cmb_AssetLev.ItemData.Add("Vehicles22")
                End If
            End If
        ElseIf Cmb_DataCriteria.Text = "" Then

            If Cmb_Enterprslevl.Text = "Property" Then
                If Cmb_AssettypCrit.Text = "FreeHold Land & Bldng." Then
                    Cmb_AssetLev.Items.Add("Plant & Machinary")
                    Cmb_AssetLev.ItemData.Add("PlantMachinary22")
                    Cmb_AssetLev.Items.Add("Office Equipments")
                    Cmb_AssetLev.ItemData.Add("OfficeEquipments22")
                    Cmb_AssetLev.Items.Add("Furniture,Fittings,Computers")
                    Cmb_AssetLev.ItemData.Add("FurnitureFittingsComputer22")
                    Cmb_AssetLev.Items.Add("Vehicles")
                    Cmb_AssetLev.ItemData.Add("Vehicles22")
                ElseIf Cmb_AssettypCrit.Text = "Investment Property" Then
                    Cmb_AssetLev.Items.Add("Plant & Machinary")
                    Cmb_AssetLev.ItemData.Add("PlantMachinary22")
                    Cmb_AssetLev.Items.Add("Office Equipments")
                    Cmb_AssetLev.ItemData.Add("OfficeEquipments22")
                    Cmb_AssetLev.Items.Add("Furniture,Fittings,Computers")
                    Cmb_AssetLev.ItemData.Add("FurnitureFittingsComputer22")
                    Cmb_AssetLev.Items.Add("Vehicles")
                    Cmb_AssetLev.ItemData.Add("Vehicles22")
                    Cmb_AssetLev.Items.Add("")
                    Cmb_AssetLev.ItemData.Add("")
                ElseIf Cmb_AssettypCrit.Text = "Long Term Leashold Land" Then
                    Cmb_AssetLev.Items.Add("Plant & Machinary")
                    Cmb_AssetLev.ItemData.Add("PlantMachinary22")
                    Cmb_AssetLev.Items.Add("Office Equipments")
                    Cmb_AssetLev.ItemData.Add("OfficeEquipments22")
                    Cmb_AssetLev.Items.Add("Furniture,Fittings,Computers")
                    Cmb_AssetLev.ItemData.Add("FurnitureFittingsComputer22")
                    Cmb_AssetLev.Items.Add("Vehicles")
                    Cmb_AssetLev.ItemData.Add("Vehicles22")
                End If
            ElseIf Cmb_Enterprslevl.Text = "MarketingAndDistributionEnterprise" Then
                If Cmb_AssettypCrit.Text = "FreeHold Land & Bldng." Then
                    Cmb_AssetLev.Items.Add("Plant & Machinary")
                    Cmb_AssetLev.ItemData.Add("PlantMachinary22")
                    Cmb_AssetLev.Items.Add("Office Equipments")
                    Cmb_AssetLev.ItemData.Add("OfficeEquipments22")
                    Cmb_AssetLev.Items.Add("Furniture,Fittings,Computers")
                    Cmb_AssetLev.ItemData.Add("FurnitureFittingsComputer22")
                    Cmb_AssetLev.Items.Add("Vehicles")
                    Cmb_AssetLev.ItemData.Add("Vehicles22")
                ElseIf Cmb_AssettypCrit.Text = "Investment Property" Then
                    Cmb_AssetLev.Items.Add("Plant & Machinary")
                    Cmb_AssetLev.ItemData.Add("PlantMachinary22")
                    Cmb_AssetLev.Items.Add("Office Equipments")
                    Cmb_AssetLev.ItemData.Add("OfficeEquipments22")
                    Cmb_AssetLev.Items.Add("Furniture,Fittings,Computers")
                    Cmb_AssetLev.ItemData.Add("FurnitureFittingsComputer22")
                    Cmb_AssetLev.Items.Add("Vehicles")
                    Cmb_AssetLev.ItemData.Add("Vehicles22")
                    Cmb_AssetLev.Items.Add("")
                    Cmb_AssetLev.ItemData.Add("")
                ElseIf Cmb_AssettypCrit.Text = "Long Term Leashold Land" Then
                    Cmb_AssetLev.Items.Add("Plant & Machinary")
                    Cmb_AssetLev.ItemData.Add("PlantMachinary22")
                    Cmb_AssetLev.Items.Add("Office Equipments")
                    Cmb_AssetLev.ItemData.Add("OfficeEquipments22")
                    Cmb_AssetLev.Items.Add("Furniture,Fittings,Computers")
                    Cmb_AssetLev.ItemData.Add("FurnitureFittingsComputer22")
                    Cmb_AssetLev.Items.Add("Vehicles")
                    Cmb_AssetLev.ItemData.Add("Vehicles22")
                End If
            ElseIf Cmb_Enterprslevl.Text = "" Then
                If Cmb_AssettypCrit.Text = "FreeHold Land & Bldng." Then
                    Cmb_AssetLev.Items.Add("Furniture,Fittings,Computers")
                    Cmb_AssetLev.ItemData.Add("FurnitureFittingsComputer22")
                End If
            End If
        End If

        ' This test runs after the list is built, whichever branch was taken, so the freehold
        ' type ticks the box even when the list ended up empty. For example, a "Property"
        ' criterion with the freehold type gives five items and a ticked box.
        If Cmb_AssettypCrit.Text = "FreeHold Land & Bldng." Then
            ' This handler only ever sets the box to True and never clears it. After a
            ' freehold choice, the box stays ticked when a different type is picked later.
            Chk_Freehold.Checked = True
        End If
    End Sub


    ''' <summary>
    ''' Handles text changes in Txt_AssName. The body is empty, so editing the asset name does
    ''' no work in this handler and leaves the category list and Chk_Freehold untouched.
    ''' </summary>
    Private Sub Txt_AssName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_AssName.TextChanged

    End Sub


#End Region
End Class
