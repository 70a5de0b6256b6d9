''' <summary>
''' Adds three colours to Lookup, finds Green by its key -2, copies its value into UpdateTable, and
''' prints it and the set's XML.
''' </summary>
Module Program
    Sub Main()
        Dim ds As New Database1DataSet()
        For Each value In {"Red", "Green", "Blue"}
            ds.Lookup.AddLookupRow(value)
        Next
        Dim green = ds.Lookup.FindByTableID(-2)
        ds.UpdateTable.AddUpdateTableRow(green.LookupValue)
        Console.WriteLine("Lookup row " & green.TableID & " holds " & green.LookupValue)
        Console.WriteLine(ds.GetXml())
    End Sub
End Module
