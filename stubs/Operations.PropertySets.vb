' Stand-in for the document server that infoExport talks to (srv.asmx). Not the real server:
' custom property sets: their definitions, their fields, and their rows on folders and documents.

Partial Public Class Operations

    ' First child <PropertySets>, one <PropertySet Name Caption SystemUseOnly AppliesToFolders
    ' AppliesToDocuments> a set, each with its DomainRestrictions as first child (loadCP).
    Public Function GetPropertySetDefinitions() As XmlElement
        Dim res = r.Ok()
        Dim sets = r.Add(res, "PropertySets")
        For Each ps In store.PropertySets
            Dim e = r.Add(sets, "PropertySet", "Name", ps.Name, "Caption", ps.Caption, "SystemUseOnly", "FALSE",
                          "AppliesToFolders", ps.AppliesToFolders, "AppliesToDocuments", ps.AppliesToDocuments)
            DomainRestrictions(e, ps)
        Next
        Return res
    End Function

    ' First child <PropertySet Caption AppliesTo…> holding DomainRestrictions, then Fields with one
    ' <field> a field (loadFields reads the second child). The export writes this answer's inner
    ' XML to CP_Defenitions\<set>.defenition and the import compares that file with it.
    Public Function GetPropertySetDefinition() As XmlElement
        Dim ps = store.FindPropertySet(r.Str("PropertySetName"))
        If ps Is Nothing Then Return r.Fail("Property set not found: " & r.Str("PropertySetName"))
        Dim res = r.Ok()
        Dim e = r.Add(res, "PropertySet", "Caption", ps.Caption, "AppliesToDocuments", ps.AppliesToDocuments,
                      "AppliesToFolders", ps.AppliesToFolders, "AppliesToUsers", ps.AppliesToUsers)
        DomainRestrictions(e, ps)
        Dim fields = r.Add(e, "Fields")
        For Each f In ps.Fields
            r.Add(fields, "field", "FieldName", f.FieldName, "Caption", f.Caption, "DataType", f.DataType, "DataLength", f.DataLength,
                  "Required", f.Required, "ControlSize", f.ControlSize, "ControlOrder", f.ControlOrder, "ControlType", f.ControlType)
        Next
        Return res
    End Function

    ' <DomainRestrictions Global="TRUE"/> or Global="FALSE" with a <Domain Name="…"/> a library.
    Private Sub DomainRestrictions(ByVal parent As XmlElement, ByVal ps As PropertySet)
        Dim d = r.Add(parent, "DomainRestrictions", "Global", If(ps.DomainNames.Count = 0, "TRUE", "FALSE"))
        For Each n In ps.DomainNames
            r.Add(d, "Domain", "Name", n)
        Next
    End Sub

    ' DomainNames: library names joined with commas; empty means global.
    Public Function CreatePropertySetDefinition() As XmlElement
        Dim name = r.Str("PropertySetName").Trim()
        If name = "" Then Return r.Fail("A property set needs a name")
        If store.FindPropertySet(name) IsNot Nothing Then Return r.Fail("Property set already exists: " & name)
        Dim ps As New PropertySet With {.Name = name, .Caption = r.Str("PropertySetCaption"),
            .AppliesToDocuments = Flag("AppliestoDocuments"), .AppliesToFolders = Flag("AppliestoFolders"), .AppliesToUsers = Flag("AppliestoUsers")}
        ps.DomainNames.AddRange(r.Str("DomainNames").Split(","c).Select(Function(x) x.Trim()).Where(Function(x) x <> ""))
        store.PropertySets.Add(ps)
        Return r.Ok()
    End Function

    Public Function AddPropertySetField() As XmlElement
        Dim ps = store.FindPropertySet(r.Str("PropertySetName"))
        If ps Is Nothing Then Return r.Fail("Property set not found: " & r.Str("PropertySetName"))
        Dim name = r.Str("FieldName").Trim()
        If name = "" Then Return r.Fail("A field needs a name")
        If ps.Fields.Any(Function(f) String.Equals(f.FieldName, name, StringComparison.OrdinalIgnoreCase)) Then Return r.Fail("Field already exists: " & name)
        ps.Fields.Add(New PropertyField With {.FieldName = name, .Caption = r.Str("FieldCaption"), .DataType = r.Str("FieldType").ToUpperInvariant(),
            .DataLength = r.Int("FieldLength").ToString(), .Required = Flag("isRequired"), .ControlSize = r.Int("ControlSize").ToString(),
            .ControlOrder = r.Int("ControlOrder").ToString(), .ControlType = r.Str("ControlType")})
        Return r.Ok()
    End Function

    ' A Boolean parameter as the definitions spell it: "TRUE" or "FALSE".
    Private Function Flag(ByVal key As String) As String
        Return If(r.Bool(key), "TRUE", "FALSE")
    End Function

    ' xmlpset: <Propertysets><propertyset Name="…"><propertyrow field="value" …/></propertyset></Propertysets>;
    ' each row goes to the document or folder at Path with the next RowNbr of its set there.
    Public Function AddPropertySetRow() As XmlElement
        Dim path = r.Str("Path")
        Dim doc = store.FindDocument(path)
        Dim folder = If(doc Is Nothing, store.FindFolder(path), Nothing)
        If doc Is Nothing AndAlso folder Is Nothing Then Return r.Fail("Not found: " & path)
        Dim rows = If(doc IsNot Nothing, doc.Properties, folder.Properties)
        Dim xml As XmlElement
        Try
            xml = r.Xml("xmlpset")
        Catch ex As XmlException
            Return r.Fail("Invalid property set XML: " & ex.Message)
        End Try
        Dim added As New List(Of PropertyRow)
        For Each pse In xml.GetElementsByTagName("propertyset").OfType(Of XmlElement)()
            Dim ps = store.FindPropertySet(pse.GetAttribute("Name"))
            If ps Is Nothing Then Return r.Fail("Property set not found: " & pse.GetAttribute("Name"))
            For Each rowEl In pse.GetElementsByTagName("propertyrow").OfType(Of XmlElement)()
                Dim row As New PropertyRow With {.SetName = ps.Name, .RowNbr = rows.Concat(added).Count(Function(x) x.SetName = ps.Name) + 1}
                For Each a As XmlAttribute In rowEl.Attributes
                    If a.Name = "RowNbr" Then Continue For
                    If Not ps.Fields.Any(Function(f) String.Equals(f.FieldName, a.Name, StringComparison.OrdinalIgnoreCase)) Then Return r.Fail("No field " & a.Name & " in property set " & ps.Name)
                    row.Values.Add(New KeyValuePair(Of String, String)(a.Name, a.Value))
                Next
                added.Add(row)
            Next
        Next
        rows.AddRange(added)
        Return r.Ok()
    End Function

End Class
