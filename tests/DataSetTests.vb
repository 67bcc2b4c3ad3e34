Imports System.IO
Imports System.Reflection

' DS1, the typed DataSet that every job reads and writes.
Public Class DataSetTests

    ''' <summary>
    ''' Keeps only properties declared on DS1 itself whose type is DataTable or derived from it, so
    ''' members inherited from DataSet are never counted.
    ''' </summary>
    Private Shared Function TableProperties() As PropertyInfo()
        Return GetType(DS1).GetProperties().Where(Function(p) GetType(DataTable).IsAssignableFrom(p.PropertyType) AndAlso p.DeclaringType Is GetType(DS1)).ToArray()
    End Function

    <Fact>
    Public Sub NewDataSetHoldsEveryTypedTableWithItsColumns()
        Dim ds As New DS1()
        Dim props = TableProperties()
        ' Pins the number of typed tables at 87, so adding or removing a table in DS1 fails here
        ' until this count is changed.
        Assert.Equal(87, props.Length)
        For Each p In props
            Dim t = CType(p.GetValue(ds), DataTable)
            Assert.NotNull(t)
            ' The typed property must return the very table registered in Tables under its own
            ' name.
            Assert.Same(t, ds.Tables(t.TableName))
            ' Counting the table class's DataColumn properties compares the generated column
            ' accessors with the columns actually added to the table.
            Dim typedColumns = t.GetType().GetProperties().Count(Function(c) c.PropertyType Is GetType(DataColumn))
            Assert.True(t.Columns.Count = typedColumns, t.TableName)
        Next
    End Sub

    <Fact>
    Public Sub CopyAndXmlRoundTripFindTheTypedTablesAgain()
        Dim ds As New DS1()
        Dim r = ds.DTVarious.NewDTVariousRow()
        r("層数") = 3
        ds.DTVarious.AddDTVariousRow(r)
        ' Copy is declared to return DataSet; the cast succeeds only if the copy is itself a DS1,
        ' so the typed accessor can reach the row.
        Dim copy = CType(ds.Copy(), DS1)
        Assert.Equal(3, CInt(copy.DTVarious(0)("層数")))

        Dim xml As String = ds.GetXml()
        Dim loaded As New DS1()
        Using reader As New StringReader(xml)
            ' GetXml writes data without a schema, so the rows land in the fresh DS1's existing
            ' typed tables by element name.
            loaded.ReadXml(reader)
        End Using
        Assert.Equal(3, CInt(loaded.DTVarious(0)("層数")))
    End Sub

End Class
