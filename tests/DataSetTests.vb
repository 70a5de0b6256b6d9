''' <summary>
''' Tests the typed Database1DataSet with xUnit: adding, finding and removing rows, typed events,
''' nulls, schema limits, cloning, three serialization round trips and schema publishing. Most tests
''' start from Filled, and AssertFilled checks that exact content, so a change to one must be
''' matched in the other. Every test builds its own data set.
''' </summary>
Public Class DataSetTests

    ''' <summary>
    ''' Baseline content: Lookup holds -1 "red" and -2 "green", and UpdateTable holds -1 "green",
    ''' because each table numbers its rows from -1 downwards.
    ''' </summary>
    Private Shared Function Filled() As Database1DataSet
        Dim ds As New Database1DataSet()
        ds.Lookup.AddLookupRow("red")
        ds.Lookup.AddLookupRow("green")
        ds.UpdateTable.AddUpdateTableRow("green")
        Return ds
    End Function

    ''' <summary>
    ''' Checks by key rather than by position, so round trips prove that keys and values survived
    ''' whatever the row order.
    ''' </summary>
    Private Shared Sub AssertFilled(ds As Database1DataSet)
        Assert.Equal(2, ds.Lookup.Count)
        Assert.Equal("green", ds.Lookup.FindByTableID(-2).LookupValue)
        Assert.Equal("green", ds.UpdateTable.FindByTableID(-1).Value)
    End Sub

    <Fact>
    Public Sub AddRowsGivesTypedValuesAndNegativeKeys()
        Dim ds = Filled()
        ' Builds the row detached and adds it afterwards; this draws from the same key counter as
        ' adding by value, so "blue" gets -3.
        Dim row = ds.Lookup.NewLookupRow()
        row.LookupValue = "blue"
        ds.Lookup.AddLookupRow(row)
        Dim update = ds.UpdateTable.NewUpdateTableRow()
        update.Value = "blue"
        ds.UpdateTable.AddUpdateTableRow(update)
        Assert.Equal({-1, -2, -3}, ds.Lookup.Select(Function(r) r.TableID))
        Assert.Equal({"red", "green", "blue"}, ds.Lookup.Select(Function(r) r.LookupValue))
        ' UpdateTable keeps its own counter, so its second row gets -2 however many rows Lookup
        ' holds.
        Assert.Equal({-1, -2}, ds.UpdateTable.Select(Function(r) r.TableID))
        Assert.Equal("blue", ds.UpdateTable(1).Value)
    End Sub

    <Fact>
    Public Sub FindByTableIDFindsRowOrNothing()
        Dim ds = Filled()
        AssertFilled(ds)
        ' Find returns the row object held in the table itself.
        Assert.Same(ds.Lookup(0), ds.Lookup.FindByTableID(-1))
        ' Missing keys give Nothing instead of throwing; UpdateTable holds only -1, so -2 is
        ' absent there.
        Assert.Null(ds.Lookup.FindByTableID(5))
        Assert.Null(ds.UpdateTable.FindByTableID(-2))
    End Sub

    <Fact>
    Public Sub RemoveTakesRowsOut()
        Dim ds = Filled()
        ' Count drops, so the row leaves the table rather than staying behind marked as deleted.
        ds.Lookup.RemoveLookupRow(ds.Lookup.FindByTableID(-1))
        ds.UpdateTable.RemoveUpdateTableRow(ds.UpdateTable(0))
        Assert.Equal(1, ds.Lookup.Count)
        Assert.Null(ds.Lookup.FindByTableID(-1))
        Assert.NotNull(ds.Lookup.FindByTableID(-2))
        Assert.Equal(0, ds.UpdateTable.Count)
    End Sub

    <Fact>
    Public Sub TypedEventsFireWithRowAndAction()
        Dim ds As New Database1DataSet()
        Dim seen As New List(Of String)
        ' Each handler logs the event, its action and the row key, so the final list fixes both
        ' the order of events and what they carry.
        AddHandler ds.Lookup.LookupRowChanging, Sub(s, e) seen.Add("Lookup Changing " & e.Action.ToString() & " " & e.Row.TableID)
        AddHandler ds.Lookup.LookupRowChanged, Sub(s, e) seen.Add("Lookup Changed " & e.Action.ToString() & " " & e.Row.TableID)
        AddHandler ds.Lookup.LookupRowDeleting, Sub(s, e) seen.Add("Lookup Deleting " & e.Action.ToString() & " " & e.Row.TableID)
        ' Logs RowState instead of TableID: deleting a row that was only added detaches it,
        ' leaving no current values to read.
        AddHandler ds.Lookup.LookupRowDeleted, Sub(s, e) seen.Add("Lookup Deleted " & e.Action.ToString() & " " & e.Row.RowState.ToString())
        AddHandler ds.UpdateTable.UpdateTableRowChanging, Sub(s, e) seen.Add("Update Changing " & e.Action.ToString() & " " & e.Row.TableID)
        AddHandler ds.UpdateTable.UpdateTableRowChanged, Sub(s, e) seen.Add("Update Changed " & e.Action.ToString() & " " & e.Row.TableID)
        AddHandler ds.UpdateTable.UpdateTableRowDeleting, Sub(s, e) seen.Add("Update Deleting " & e.Action.ToString() & " " & e.Row.TableID)
        AddHandler ds.UpdateTable.UpdateTableRowDeleted, Sub(s, e) seen.Add("Update Deleted " & e.Action.ToString() & " " & e.Row.RowState.ToString())
        Dim lookup = ds.Lookup.AddLookupRow("a")
        lookup.LookupValue = "b"
        lookup.Delete()
        Dim update = ds.UpdateTable.AddUpdateTableRow("a")
        update.Value = "b"
        update.Delete()
        ' Changing always comes before Changed and Deleting before Deleted, and both tables start
        ' their keys at -1.
        Assert.Equal({
            "Lookup Changing Add -1", "Lookup Changed Add -1",
            "Lookup Changing Change -1", "Lookup Changed Change -1",
            "Lookup Deleting Delete -1", "Lookup Deleted Delete Detached",
            "Update Changing Add -1", "Update Changed Add -1",
            "Update Changing Change -1", "Update Changed Change -1",
            "Update Deleting Delete -1", "Update Deleted Delete Detached"}, seen)
    End Sub

    <Fact>
    Public Sub NullValuesAreMarkedAndRefusedOnRead()
        Dim ds = Filled()
        Dim lookup = ds.Lookup(0)
        Dim update = ds.UpdateTable(0)
        Assert.False(lookup.IsLookupValueNull())
        ' After this call, the Is...Null checks are the only way to read the column, because the
        ' typed getters throw.
        lookup.SetLookupValueNull()
        update.SetValueNull()
        Assert.True(lookup.IsLookupValueNull())
        Assert.True(update.IsValueNull())
        Assert.Throws(Of StrongTypingException)(Function() lookup.LookupValue)
        Assert.Throws(Of StrongTypingException)(Function() update.Value)
    End Sub

    <Fact>
    Public Sub SchemaRefusesLongValuesKeyChangesAndDuplicateKeys()
        Dim ds = Filled()
        ' 100 characters are accepted and 101 refused, both on add and on assignment, so the limit
        ' includes 100.
        ds.Lookup.AddLookupRow(New String("x"c, 100))
        Assert.Throws(Of ArgumentException)(Function() ds.Lookup.AddLookupRow(New String("x"c, 101)))
        Assert.Throws(Of ArgumentException)(Sub() ds.UpdateTable(0).Value = New String("x"c, 101))
        Assert.Throws(Of ReadOnlyException)(Sub() ds.Lookup(0).TableID = 7)
        Dim twin = ds.UpdateTable.NewUpdateTableRow()
        ' A detached row accepts an explicit key; the clash with the existing -1 appears only when
        ' the row is added.
        twin.TableID = -1
        Assert.Throws(Of ConstraintException)(Sub() ds.UpdateTable.AddUpdateTableRow(twin))
        ' Failed adds change nothing: Lookup has its two rows plus the 100-character row, and
        ' UpdateTable still has one.
        Assert.Equal(3, ds.Lookup.Count)
        Assert.Equal(1, ds.UpdateTable.Count)
    End Sub

    <Fact>
    Public Sub CloneIsEmptyAndTypedCopyKeepsRows()
        Dim ds = Filled()
        ' Clone must return the typed class with the schema but no rows.
        Dim clone = Assert.IsType(Of Database1DataSet)(ds.Clone())
        Assert.Equal(0, clone.Lookup.Count)
        Dim added = clone.Lookup.AddLookupRow("new")
        ' Find works in the clone, so the primary key comes along with the schema.
        Assert.Same(added, clone.Lookup.FindByTableID(added.TableID))
        Assert.Same(clone.UpdateTable, clone.Tables("UpdateTable"))
        Assert.Equal(2, ds.Lookup.Count)
        ' Copy, unlike Clone, keeps the rows, and the original stays as it was.
        AssertFilled(Assert.IsType(Of Database1DataSet)(ds.Copy()))
    End Sub

    <Fact>
    Public Sub XmlFileRoundTripKeepsRows()
        Dim path = IO.Path.GetTempFileName()
        Try
            ' WriteSchema puts the schema in the file next to the data, which ReadXml then loads
            ' into a fresh typed set.
            Filled().WriteXml(path, XmlWriteMode.WriteSchema)
            Dim read As New Database1DataSet()
            read.ReadXml(path)
            AssertFilled(read)
        Finally
            IO.File.Delete(path)
        End Try
    End Sub

    <Theory>
    <InlineData(SchemaSerializationMode.IncludeSchema)>
    <InlineData(SchemaSerializationMode.ExcludeSchema)>
    Public Sub XmlSerializerRoundTripKeepsTypedTables(mode As SchemaSerializationMode)
        Dim ds = Filled()
        ' Both cases, with the schema in the stream and without it, must give back filled typed
        ' tables.
        ds.SchemaSerializationMode = mode
        Dim serializer As New Xml.Serialization.XmlSerializer(GetType(Database1DataSet))
        Dim text As New IO.StringWriter()
        serializer.Serialize(text, ds)
        AssertFilled(CType(serializer.Deserialize(New IO.StringReader(text.ToString())), Database1DataSet))
    End Sub

    <Theory>
    <InlineData(SchemaSerializationMode.IncludeSchema)>
    <InlineData(SchemaSerializationMode.ExcludeSchema)>
    Public Sub BinaryRoundTripKeepsTypedTables(mode As SchemaSerializationMode)
        Dim ds = Filled()
        ds.SchemaSerializationMode = mode
        Dim formatter As New Runtime.Serialization.Formatters.Binary.BinaryFormatter()
        Dim stream As New IO.MemoryStream()
        formatter.Serialize(stream, ds)
        ' Serialize leaves the stream at its end, so it must be rewound before Deserialize.
        stream.Position = 0
        AssertFilled(CType(formatter.Deserialize(stream), Database1DataSet))
    End Sub

    <Fact>
    Public Sub SchemaIsPublishedOnceAndTablesNameTheirType()
        Dim schemas As New Xml.Schema.XmlSchemaSet()
        Database1DataSet.GetTypedDataSetSchema(schemas)
        ' A second call with the same set must not add the schema again.
        Database1DataSet.GetTypedDataSetSchema(schemas)
        Assert.Equal(1, schemas.Count)
        ' Table schema calls reuse the published schema, add none, and return one complex type per
        ' table.
        Dim lookupType = Database1DataSet.LookupDataTable.GetTypedTableSchema(schemas)
        Dim updateType = Database1DataSet.UpdateTableDataTable.GetTypedTableSchema(schemas)
        Assert.Equal(1, schemas.Count)
        Assert.Equal("LookupDataTable", TypeName(lookupType))
        Assert.Equal("UpdateTableDataTable", TypeName(updateType))
    End Sub

    Private Shared Function TypeName(type As Xml.Schema.XmlSchemaComplexType) As String
        ' Single throws unless exactly one tableTypeName attribute exists, and its fixed value
        ' names the table's type.
        Return type.Attributes.OfType(Of Xml.Schema.XmlSchemaAttribute)().Single(Function(a) a.Name = "tableTypeName").FixedValue
    End Function
End Class
