' Converts a pipe-delimited tag string into a DataTable of 17 text columns, mapping fields by
' position and reordering the two date fields. The module also exposes a shared withdraw index
' string.
Imports WMS_Mobile_Ixlanor.WebReference
Module _modTAG
    Public pWithdraw_Index As String = String.Empty
    ''' <summary>
    ''' Returns a table with its columns but no rows when the tag has fewer than 15 fields. Fields
    ''' beyond the seventeenth are ignored.
    ''' </summary>
    Public Function ConvertTAG(ByVal strTAG As String) As DataTable
        Dim dtTAG As New DataTable
        Dim strTAG_check As String = strTAG
        Dim strs() As String = strTAG_check.Split(CChar("|"))
        dtTAG.Columns.Add("RecivedType", GetType(System.String))
        dtTAG.Columns.Add("Pack", GetType(System.String))
        dtTAG.Columns.Add("Reserve", GetType(System.String))
        dtTAG.Columns.Add("So", GetType(System.String))
        dtTAG.Columns.Add("plot", GetType(System.String))
        dtTAG.Columns.Add("Ref1", GetType(System.String))
        dtTAG.Columns.Add("Ref2", GetType(System.String))
        dtTAG.Columns.Add("Sku_Index", GetType(System.String))
        dtTAG.Columns.Add("Package_Index", GetType(System.String))
        dtTAG.Columns.Add("Qty", GetType(System.String))
        dtTAG.Columns.Add("Qty_Total", GetType(System.String))
        dtTAG.Columns.Add("Weight", GetType(System.String))
        dtTAG.Columns.Add("Mfg", GetType(System.String))
        dtTAG.Columns.Add("Exp", GetType(System.String))
        dtTAG.Columns.Add("Barcode_No", GetType(System.String))
        dtTAG.Columns.Add("isMfg_Date", GetType(System.String))
        dtTAG.Columns.Add("isExp_Date", GetType(System.String))
        If strs.Length >= 15 Then
            Dim drFormat As DataRow
            drFormat = dtTAG.NewRow
            drFormat("RecivedType") = strs(0).ToString
            drFormat("Pack") = strs(1).ToString
            drFormat("Reserve") = strs(2).ToString
            drFormat("So") = strs(3).ToString
            drFormat("plot") = strs(4).ToString
            drFormat("Ref1") = strs(5).ToString
            drFormat("Ref2") = strs(6).ToString
            drFormat("Sku_Index") = strs(7).ToString
            drFormat("Package_Index") = strs(8).ToString
            drFormat("Qty") = strs(9).ToString
            drFormat("Qty_Total") = strs(10).ToString
            drFormat("Weight") = strs(11).ToString
            ' Mfg and Exp are read as fixed-position text: characters 0-1, 3-4 and 6-9 are
            ' reordered and joined with dots, so "DD/MM/YYYY" becomes "YYYY.MM.DD". A field
            ' shorter than ten characters throws.
            drFormat("Mfg") = strs(12).Substring(6, 4) & "." & strs(12).Substring(3, 2) & "." & strs(12).Substring(0, 2)
            drFormat("Exp") = strs(13).Substring(6, 4) & "." & strs(13).Substring(3, 2) & "." & strs(13).Substring(0, 2)
            drFormat("Barcode_No") = strs(14).ToString
            ' The two date flags are optional trailing fields. Tags with only 15 or 16 fields get
            ' "0" for both flags.
            If strs.Length >= 17 Then
                drFormat("isMfg_Date") = strs(15).ToString
                drFormat("isExp_Date") = strs(16).ToString
            Else
                drFormat("isMfg_Date") = "0"
                drFormat("isExp_Date") = "0"
            End If
            ' Rows.Add with the value array creates the table's single row from those values, and
            ' drFormat itself stays detached from the table.
            dtTAG.Rows.Add(drFormat.ItemArray)
        End If
        Return dtTAG
    End Function
End Module
