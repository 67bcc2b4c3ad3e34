' Builds the DataSet sections of a report definition as text. One function fixes its fields in XML
' literals, and the other builds its fields from the columns of a DataTable. Both set a
' DataSetName and DataSourceName, and a schema path of PATH plus a backslash and "<name>.xsd".
Imports System.Drawing.Imaging
Imports System.Drawing.Text
Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices.Marshal
Imports <xmlns="http://schemas.microsoft.com/sqlserver/reporting/2016/01/reportdefinition">
Imports <xmlns:rd="http://schemas.microsoft.com/SQLServer/reporting/reportdesigner">


Partial Module ReportBuild

    Private Function Xml_DataSets_DT材料表(層ID As Integer, PATH As String) As String

        ' The layer index gets one added, so 層ID 0 yields "DT材料表1". That name serves as both the
        ' DataSet Name and rd:TableName.
        Dim DT_Name As String = "DT材料表" & (層ID + 1).ToString

        ' The DataSet is built as a child of a Report wrapper that declares the default and rd
        ' namespaces, so the rd: prefixes in the literal resolve against it.
        Dim DataSet As XElement = New XElement(XName.Get("Report", "http://schemas.microsoft.com/sqlserver/reporting/2016/01/reportdefinition"))
        DataSet.Add(New XAttribute(XName.Get("xmlns", ""), "http://schemas.microsoft.com/sqlserver/reporting/2016/01/reportdefinition"))
        DataSet.Add(New XAttribute(XName.Get("rd", "http://www.w3.org/2000/xmlns/"), "http://schemas.microsoft.com/SQLServer/reporting/reportdesigner"))
        With DataSet
            .Add(
            <DataSet Name=<%= DT_Name %>>
                <rd:DataSetInfo>
                    <rd:DataSetName>DS2</rd:DataSetName>
                    <rd:SchemaPath><%= PATH %>\DS2.xsd</rd:SchemaPath>
                    <rd:TableName><%= DT_Name %></rd:TableName>
                </rd:DataSetInfo>
                <Query>
                    <DataSourceName>DS2</DataSourceName>
                    <CommandText>/* Local Query */</CommandText>
                </Query>
                <Fields>
                    <Field Name="r">
                        <DataField>r</DataField>
                        <rd:TypeName>System.Double</rd:TypeName>
                    </Field>
                    <Field Name="G_Gmax">
                        <DataField>G_Gmax</DataField>
                        <rd:TypeName>System.Double</rd:TypeName>
                    </Field>
                    <Field Name="h">
                        <DataField>h</DataField>
                        <rd:TypeName>System.Double</rd:TypeName>
                    </Field>
                </Fields>
            </DataSet>)
        End With

        ' The whole wrapper, not just the DataSet child, goes to 最初と最後を削除してSTR化 with two empty
        ' strings, and its result is returned.
        Return 最初と最後を削除してSTR化(DataSet, "", "")

    End Function
    ''' <summary>
    ''' Writes the same DataSet layout by string concatenation, but with DSname for the dataset and
    ''' source names and DT.TableName for the DataSet and table names.
    ''' </summary>
    Private Function Xml_DataSets_DT結果(DSname As String, DT As DataTable, PATH As String) As String

        ' Only this first line has the leading indentation; each later line starts after a CRLF.
        Dim 定型 As String = "                <DataSet Name=""" & DT.TableName & """>"

        定型 &= vbCrLf & "    <rd:DataSetInfo>"
        定型 &= vbCrLf & "        <rd:DataSetName>" & DSname & "</rd:DataSetName>"
        定型 &= vbCrLf & "        <rd:SchemaPath>" & PATH & "\" & DSname & ".xsd</rd:SchemaPath>"
        定型 &= vbCrLf & "        <rd:TableName>" & DT.TableName & "</rd:TableName>"
        定型 &= vbCrLf & "    </rd:DataSetInfo>"
        定型 &= vbCrLf & "    <Query>"
        定型 &= vbCrLf & "        <DataSourceName>" & DSname & "</DataSourceName>"
        定型 &= vbCrLf & "        <CommandText>/* Local Query */</CommandText>"
        定型 &= vbCrLf & "    </Query>"
        定型 &= vbCrLf & "    <Fields>"

        ' Each column becomes one Field typed System.Double, whatever its DataType. A table with
        ' no columns gives an empty Fields element.
        For C = 0 To DT.Columns.Count - 1

            定型 &= vbCrLf & "    <Field Name=""" & DT.Columns(C).ColumnName & """>"
            定型 &= vbCrLf & "        <DataField>" & DT.Columns(C).ColumnName & "</DataField>"
            定型 &= vbCrLf & "        <rd:TypeName>System.Double</rd:TypeName>"
            定型 &= vbCrLf & "    </Field>"

        Next

        定型 &= vbCrLf & "    </Fields>"
        定型 &= vbCrLf & "</DataSet>"

        Return 定型

    End Function

End Module
