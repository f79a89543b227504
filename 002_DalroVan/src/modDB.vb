' Copies the table structure of a template Access database into a target database, and replaces
' the target's reports with the template's. ReadVorlageTabelle reads tables, fields, indexes and
' relations through DAO into the module-level collections. OpenZielDatenbank then opens the target
' into DBZiel, and CheckTablesAndFields walks those collections to add missing tables, fields and
' indexes, overwrite matching field properties, append the relations and close DBZiel. The
' module-level cFields, cIndex and cRelation objects act as working slots between steps, so
' CreateField uses whatever cFields holds when it is called. CopyReports runs separately through
' two Access automation instances.
Option Explicit On
Imports Microsoft.Office.Interop.Access.Dao
Imports Microsoft.Office.Interop

Module modDB
    ''' <summary>
    ''' Template database, open only during ReadVorlageTabelle and closed and cleared at the end of
    ''' a successful read.
    ''' </summary>
    Public DB As Microsoft.Office.Interop.Access.Dao.Database
    ''' <summary>
    ''' Target database, opened by OpenZielDatenbank and closed and cleared by CheckTablesAndFields,
    ''' so each comparison run needs a fresh open first.
    ''' </summary>
    Public DBZiel As Microsoft.Office.Interop.Access.Dao.Database
    ''' <summary>
    ''' Access automation instance created when the module is first used; its DBEngine opens both
    ''' the template and the target.
    ''' </summary>
    Public DBE As Microsoft.Office.Interop.Access.Application = New Microsoft.Office.Interop.Access.Application
    ''' <summary>
    ''' Shared current table definition, overwritten by ReadVorlageTabelle and CheckTablesAndFields
    ''' as they loop.
    ''' </summary>
    Public tdef As Microsoft.Office.Interop.Access.Dao.TableDef
    ''' <summary>
    ''' Working field description: reading creates a new one per field, and CreateField takes name,
    ''' type, size and rules from here, so callers must assign it before each call.
    ''' </summary>
    Public cFields As New clsFieldPropertys
    Public cTables As New clsTablePropertys
    Public cIndex As New clsIndexPropertys
    Public cRelation As New clsRelationPropertys
    Public cRelationFieldProperty As New clsRelationFieldProperty
    ''' <summary>
    ''' Template tables filled by ReadVorlageTabelle and read by CheckTablesAndFields and its
    ''' helpers, which address tables by position 0 to Count-1.
    ''' </summary>
    Public collTables As New clsTables
    Public collIndex As New clsIndex
    Public collRelations As New clsRelations
    Public collRelationFields As New clsRelationFields

    ''' <summary>
    ''' Each kept table is recorded with its fields and indexes, and after all tables every relation
    ''' is recorded with its field pairs. collTables and collRelations are not recreated here, so
    ''' entries are added to whatever they already hold. Any error is shown, logged and ends the
    ''' read.
    ''' </summary>
    Public Sub ReadVorlageTabelle(ByVal VorlagenPfad As String)

        Dim i As Integer,
            z As Integer,
            rDef As Relation,
            rFld As Field

        Dim Zähler As Integer
        Dim I1 As Integer
        Dim reldefs As Relations

        Dim fld As Field

        Dim C1 As clsFields
        Dim idx As Index
        Dim Anz As Integer
        Dim fCount As Integer
        Dim frmProgress As New frmProgressbar
        Try
            DB = DBE.DBEngine.OpenDatabase(VorlagenPfad)

            Anz = DB.TableDefs.Count

            ' The maximum is the full TableDefs count, system tables included, because the bar
            ' steps over every definition.
            frmProgress.PRGBar.Maximum = Anz
            frmProgress.Visible = True
            For i = 0 To Anz - 1
                frmProgress.PRGBar.Value = i
                tdef = DB.TableDefs.Item(i)
                cTables = New clsTablePropertys
                cTables.Tablename = tdef.Name
                ' Tables whose name contains MSys are skipped, and Zähler only advances for kept
                ' tables, so collTables keys run 0, 1, 2 without gaps even when system tables sit
                ' between user tables.
                If Not cTables.Tablename.Contains("MSys") Then
                    C1 = New clsFields
                    fCount = tdef.Fields.Count - 1
                    For z = 0 To fCount
                        fld = tdef.Fields.Item(z)
                        cFields = New clsFieldPropertys
                        cFields.FieldName = fld.Name
                        ' Format, DisplayControl and Description exist only when set on a field,
                        ' so they are found by scanning names rather than by direct lookup, which
                        ' would raise for an absent property.
                        For Y As Integer = 0 To fld.Properties.Count - 1
                            If fld.Properties(Y).Name = "Format" Then
                                cFields.FieldFormat = fld.Properties("Format").Value
                            End If
                            If fld.Properties(Y).Name = "DisplayControl" Then
                                cFields.Steuerelement = fld.Properties("DisplayControl").Value
                            End If
                            If fld.Properties(Y).Name = "Description" Then
                                cFields.Description = fld.Properties("Description").Value
                            End If
                        Next Y
                        cFields.FieldTyp = fld.Type
                        cFields.Size = fld.Size
                        ' Attributes is stored whole and written back unchanged by CreateField.
                        cFields.FixedVariable = fld.Attributes
                        cFields.AllowZeroLength = fld.AllowZeroLength
                        cFields.Required = fld.Required
                        cFields.DefaultValue = fld.DefaultValue
                        cFields.ValidationText = fld.ValidationText
                        cFields.ValidationRule = fld.ValidationRule
                        cFields.OrdinalPosition = fld.OrdinalPosition
                        System.Windows.Forms.Application.DoEvents()
                        ' UnicodeCompression is read by direct lookup, and only for text fields.
                        If fld.Type = DataTypeEnum.dbText Then
                            cFields.UnicodeCompression = fld.Properties("UnicodeCompression").Value
                        End If
                        ' Second pass over the properties: a Description of exactly ID1 or ID2 is
                        ' also recorded as RelField.
                        For Y As Integer = 0 To fld.Properties.Count - 1
                            If fld.Properties(Y).Name = "Description" Then
                                cFields.Description = fld.Properties(Y).Value
                                If fld.Properties(Y).Value = "ID1" Or fld.Properties(Y).Value = "ID2" Then
                                    If Err.Number = 0 Then
                                        cFields.RelField = fld.Properties(Y).Value
                                    End If
                                    Err.Number = 0
                                End If
                            End If
                        Next
                        ' Fields are keyed by their position z, which CompareFieldPropertys and
                        ' CreateNewTable use as lookup keys 0 to Count-1.
                        C1.AddItem(z, cFields)
                        I1 += 1
                    Next z
                    collIndex = New clsIndex
                    Dim Index1 As Integer = tdef.Indexes.Count - 1

                    For iIndxes As Integer = 0 To Index1
                        idx = tdef.Indexes.Item(iIndxes)
                        cIndex = New clsIndexPropertys
                        cIndex.IndexName = idx.Name
                        cIndex.IgnoreNulls = idx.IgnoreNulls
                        ' The index field list is kept as read and assigned back when indexes are
                        ' created in the target.
                        cIndex.Fields = idx.Fields

                        cIndex.Primary = idx.Primary
                        cIndex.Unique = idx.Unique
                        collIndex.AddItem(iIndxes, cIndex)

                    Next iIndxes
                    cTables.IndexItem = collIndex
                    cTables.collFields = C1
                    collTables.AddItem(Zähler, cTables)
                    Zähler += 1
                End If
            Next i
            ' Relations are read after all tables and kept in collRelations apart from the table
            ' entries; CreateRelations replays them from there.
            reldefs = DB.Relations
            'Lesen der Relationen, Feldverknüpfungen:

            For i = 0 To reldefs.Count - 1

                rDef = reldefs.Item(i)
                cRelation = New clsRelationPropertys
                cRelation.Attributes = reldefs.Item(i).Attributes
                cRelation.ForeignTable = reldefs.Item(i).ForeignTable
                cRelation.Name = reldefs.Item(i).Name
                cRelation.Table = reldefs.Item(i).Table
                ' A new pair collection for each relation, so every relation keeps its own field
                ' pairs.
                collRelationFields = New clsRelationFields
                For z = 0 To rDef.Fields.Count - 1
                    rFld = rDef.Fields.Item(z)
                    cRelationFieldProperty = New clsRelationFieldProperty
                    cRelationFieldProperty.FieldName = rFld.Name
                    cRelationFieldProperty.ForeignFieldName = rFld.ForeignName
                    collRelationFields.AddItem(cRelationFieldProperty)
                Next z
                cRelation.RelationFieldObject = collRelationFields
                collRelations.AddItem(cRelation)
            Next

            frmProgress.Close()
            ' The template is closed only after both tables and relations have been read.
            DB.Close()
            DB = Nothing

            MsgBox("Datenbankstruktur eingelesen")
        Catch ex As Exception
            MsgBox(ex.Message)
            WriteGlobalLogText(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' On failure the error is shown and logged and DBZiel keeps its previous value.
    ''' </summary>
    Public Sub OpenZielDatenbank(ByVal txtZielPfad As String)
        Try
            DBZiel = DBE.DBEngine.OpenDatabase(txtZielPfad)
        Catch ex As Exception
            MsgBox(ex.Message)
            WriteGlobalLogText(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' For each template field, a linear scan looks for a target field of the same name. Matches
    ''' have their settings overwritten by ComparePropertys, and template fields without a match are
    ''' created through CreateField. Target fields missing from the template are left untouched.
    ''' NewFields is read by keys 0 to Count-1, so its keys must run without gaps.
    ''' </summary>
    Public Sub CompareFieldPropertys(ByVal NewFields As Dictionary(Of Long, clsFieldPropertys), ByVal INFOTable As TableDef)

        '****************************************************************
        Dim Fld1 As Integer
        Dim bFound As Boolean
        Dim iFld1 As Integer

        Try
            For Fld1 = 0 To NewFields.Count - 1
                bFound = False
                For iFld1 = 0 To INFOTable.Fields.Count - 1
                    If INFOTable.Fields(iFld1).Name = NewFields.Item(Fld1).FieldName Then
                        bFound = True
                        ComparePropertys(Fld1, INFOTable, INFOTable.Fields(iFld1), NewFields.Item(Fld1))           ' Durchsuchen nach Feldeigenschaften

                    End If
                    Application.DoEvents()
                Next iFld1
                If bFound = False Then                          ' Neue Felder anlegen
                    ' CreateField reads cFields, so the template field is placed there first.
                    cFields = NewFields.Item(Fld1)
                    CreateField(INFOTable)
                End If
            Next Fld1
        Catch ex As Exception
            MsgBox(ex.Message)
            WriteGlobalLogText(ex.Message)
        End Try
    End Sub
    '****************************************************************
    Private Function ComparePropertys(ByVal Index As Long, ByVal tbl As TableDef, ByVal infoField As Field, ByVal NewField As clsFieldPropertys)

        Try

            ' *** 15.03.99
            ' Kenner, nur Textfelder
            If infoField.Type = DataTypeEnum.dbText Then
                infoField.Size = NewField.Size
                infoField.AllowZeroLength = NewField.AllowZeroLength
            End If
            infoField.DefaultValue = NewField.DefaultValue
            ' The stored position is narrowed to Short for the DAO property.
            infoField.OrdinalPosition = CType(NewField.OrdinalPosition, Short)
            infoField.Required = NewField.Required
            infoField.ValidationRule = NewField.ValidationRule
            infoField.ValidationText = NewField.ValidationText
            Dim s As String
            ' A non-empty template Description is first ensured through SetProperty, which creates
            ' the property when it is missing, and then assigned directly; an empty one leaves the
            ' target's description as is.
            If NewField.Description <> "" Then
                If s = "" Then
                    SetProperty(infoField, "Description", NewField.Description)
                End If
                infoField.Properties("description").Value = NewField.Description
            End If

            ' Text fields get UnicodeCompression as a Boolean property.
            If NewField.FieldTyp = DataTypeEnum.dbText Then SetProperty(infoField, "UnicodeCompression", NewField.UnicodeCompression, DataTypeEnum.dbBoolean)

            ' Yes/No fields get the check box display control, stored as an integer property.
            If NewField.FieldTyp = DataTypeEnum.dbBoolean Then SetProperty(infoField, "DisplayControl", Microsoft.Office.Interop.Access.AcControlType.acCheckBox, DataTypeEnum.dbInteger)

            tbl.Fields.Refresh()

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical)

        End Try

    End Function

    '****************************************************************
    Private Function SetProperty(ByVal DAO_Obj As Microsoft.Office.Interop.Access.Dao.Field, ByVal name As String, Optional ByVal Value As Object = Nothing, Optional ByVal DataType As DataTypeEnum = DataTypeEnum.dbText) As Boolean

        Try
            If Value Is DBNull.Value Then

                DAO_Obj.Properties.Delete(name)
                SetProperty = True
                DAO_Obj.Properties.Refresh()
                Exit Function

            End If
            Dim prp As Microsoft.Office.Interop.Access.Dao.Property = Nothing

            Try
                ' A failed lookup leaves prp as Nothing, which selects the create branch below.
                prp = DAO_Obj.Properties.Item(name)
            Catch ex As Exception
                ' DAO raises "property not found" (3270) for a property the field does not have
                ' yet; it is created below.
            End Try

            If prp Is Nothing Then

                If Value <> CStr(-1) Then

                    prp = DAO_Obj.CreateProperty(name, DataType, Value)

                Else
                    prp = DAO_Obj.CreateProperty(name, DataType, CStr(-1))

                End If

                ' If CreateProperty gave nothing back, the function returns without appending.
                If prp Is Nothing Then Exit Function
                DAO_Obj.Properties.Append(prp)
                DAO_Obj.Properties.Refresh()

            Else

                ' Comparing first means a property that already has the right value is not
                ' rewritten.
                If prp.Value <> Value Then
                    prp.Value = Value
                Else
                    SetProperty = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function

    '****************************************************************
    Private Function CreateField(ByVal tdef As TableDef) As Boolean

        ' Fehler, wenn Feld existiert.
        On Error GoTo L0

        Dim fld As Field
        fld = tdef.CreateField
        With fld
            .Name = cFields.FieldName
            .Type = cFields.FieldTyp
            .Size = cFields.Size
            ' AllowZeroLength is given as -1 or 0, the integer form of True and False, and only
            ' for text fields.
            If .Type = DataTypeEnum.dbText Then .AllowZeroLength = IIf(cFields.AllowZeroLength = True, -1, 0)
            .Attributes = cFields.FixedVariable
            .ValidationText = cFields.ValidationText
            .ValidationRule = cFields.ValidationRule
            .DefaultValue = cFields.DefaultValue

            ' UnicodeCompression is set on the new field object before it is appended.
            If .Type = DataTypeEnum.dbText Then SetProperty(fld, "UnicodeCompression", cFields.UnicodeCompression, DataTypeEnum.dbBoolean)

            ' A field that already exists by name leaves the table unchanged.
            If ObjectExists(tdef.Fields, fld.Name) Then Exit Function

            On Error GoTo -1

            Debug.Print(Err.Description)
            tdef.Fields.Append(fld)
            ' DisplayControl is added after Append, on the field that is now part of the table.
            If .Type = DataTypeEnum.dbBoolean Then SetProperty(fld, "DisplayControl", Microsoft.Office.Interop.Access.AcControlType.acCheckBox, DataTypeEnum.dbInteger)
        End With
        On Error GoTo 0

        Exit Function
' Fallback path, reached through On Error GoTo L0: the field is recreated with name and type only,
' so size, attributes, rules and default from cFields are not applied here.
L0:

        tdef.Fields.Append(tdef.CreateField(cFields.FieldName, cFields.FieldTyp))
        tdef.Fields.Refresh()

        If tdef.Fields(cFields.FieldName).Type = DataTypeEnum.dbText Then SetProperty(tdef.Fields(cFields.FieldName), "UnicodeCompression", cFields.UnicodeCompression, DataTypeEnum.dbBoolean)

    End Function

    ''' <summary>
    ''' Indexing the collection by name raises for a missing member. With Resume Next that error
    ''' only shows in Err.Number, so 0 means the member exists. Any late-bound collection indexed by
    ''' a string works.
    ''' </summary>
    Private Function ObjectExists(ByVal pColl As Object, ByVal sMemName As String) As Boolean

        On Error Resume Next

        Dim ObjTest As Object

        Err.Number = 0

        ObjTest = pColl(sMemName)

        ObjectExists = (Err.Number = 0)

    End Function
    '****************************************************************
    Public Sub CheckTablesAndFields()

        '****************************************************************

        ' Zweck:    Durchsuchen der Datenbank nach Tabellen und Feldeigenschaften.
        '           Anlegen neuer Felder/Eigenschaften
        '           <der Umkehrfall: Feld/Eigenschaft löschen oder ändern> ist problematischer
        '****************************************************************

        Dim z As Integer
        Dim T1 As Integer
        Dim iFld1 As Integer
        Dim bFound As Boolean
        Dim CountDest As Integer
        Dim CountTables As Integer
        Dim frmProgress As New frmProgressbar
        ' Needs DBZiel opened by OpenZielDatenbank and collTables filled by ReadVorlageTabelle;
        ' DBZiel is closed and cleared at the end.
        CountDest = DBZiel.TableDefs.Count
        CountTables = collTables.iCount()
        frmProgress.PRGBar.Maximum = CountTables
        frmProgress.Visible = True
        For z = 0 To CountTables - 1
            frmProgress.PRGBar.Value = z
            bFound = False
            For T1 = 0 To CountDest - 1    ' Tabellen untersuchen, Feldeigenschaften und Indexeigenschaften vergleichen
                tdef = DBZiel.TableDefs(T1)
                ' Tables are matched by exact name; a match gets both its fields and its indexes
                ' compared.
                If collTables.ClassTables(z).Tablename = tdef.Name Then
                    bFound = True
                    CompareFieldPropertys(collTables.ClassTables(z).collFields.ClassFields, tdef)   ' Durchsuchen nach Feldeigenschaften
                    CompareIndexPropertys(z, tdef)

                End If
            Next
            ' CreateNewTable takes tdef ByVal, so the table it builds does not come back through
            ' this variable and is fetched again by name. SetTableColumnDescriptions then fills
            ' empty descriptions from the field names, and SetDescription overwrites them with the
            ' template's non-empty descriptions, so template text wins and generated text remains
            ' only where the template has none.
            If Not bFound Then
                CreateNewTable(z, tdef)
                tdef = DBZiel.TableDefs(collTables.ClassTables(z).Tablename)

                SetTableColumnDescriptions(tdef.Name)
                SetDescription(tdef, z)
                bFound = True
            End If
        Next z
        ' Relations come after every table exists, because each relation names its table and
        ' foreign table in the target.
        CreateRelations()
        frmProgress.Close()
        DBZiel.Close()
        DBZiel = Nothing

    End Sub
    '****************************************************************

    Public Function CreateRelations() As Boolean
        '****************************************************************

        ' Zweck:        Rekonstruiert die vorhandenen Relationen
        '               in der Zieldatenbank


        '****************************************************************
        Dim i As Integer
        Dim iCount As Integer
        Dim collRelFields As Object
        Dim rFld As clsRelationFieldProperty
        Dim relObj As Relation
        Dim fld As Field
        Dim bErr As Boolean

        Dim Fields As Object

        bErr = False
        ' The loop runs i from 1 to iCount and reads element i-1, covering every stored relation
        ' once.
        iCount = collRelations.ClassRelations.Count
        ' Durchlaufen aller Relationen, der Relationseigenschaften und der Relationsfelder
        ' Anlegen aller Relationen und der Relationsfelder
        For i = 1 To iCount

            Err.Clear()
            ' Relations are taken in the order they were read.
            cRelation = collRelations.ClassRelations.Values.ElementAt(i - 1)
            collRelFields = cRelation.RelationFieldObject
            ' Each relation is created under its template name with T_ in front.
            relObj = DBZiel.CreateRelation("T_" & cRelation.Name, cRelation.Table, cRelation.ForeignTable, cRelation.Attributes)

            bErr = False
            Fields = collRelFields.ClassFields
            For Each rFld In Fields.Values

            fld = relObj.CreateField(rFld.FieldName)
            fld.ForeignName = rFld.ForeignFieldName
            relObj.Fields.Append(fld)
            Next
            If Err.Number <> 0 Then
                bErr = True
            End If
            On Error GoTo 0

            ' Erzeugte Relation in die Definition der Datenbank aufnehmen.
            On Error Resume Next
            ' An Append error is shown with its description and the loop goes on to the next
            ' relation.
            DBZiel.Relations.Append(relObj)
            If Err.Number <> 0 Then MsgBox(Err.Description)
            On Error GoTo 0
        Next

    End Function

    '****************************************************************
    Public Function SetDescription(ByVal tdef As TableDef, ByVal X As Integer)

        '****************************************************************

        On Error Resume Next
        Dim fld1 As Field
        Dim C1 As Object
        ' For each target field, the template fields of table X are scanned by key 0 to Count-1;
        ' the first name match copies a non-empty Description, and the jump to weiter1 moves on to
        ' the next target field. Under Resume Next, a field without a Description property is
        ' passed over silently.
        For Each fld1 In tdef.Fields
            C1 = collTables.ClassTables(X).collFields.ClassFields
            For iFld As Object = 0 To C1.Count - 1
                If fld1.Name = C1.Item(iFld).FieldName Then
                    If C1.Item(iFld).Description <> "" Then
                        fld1.Properties.Item("Description").Value = C1.Item(iFld).Description
                    End If
                    GoTo weiter1
                End If

            Next
weiter1:
        Next
        On Error GoTo 0
    End Function
    ''' <summary>
    ''' Template indexes of table T that are missing by name in the target are created with the
    ''' template's settings and appended. Indexes that already exist under the same name keep their
    ''' current settings.
    ''' </summary>
    Public Sub CompareIndexPropertys(ByVal T As Long, ByVal INFOTable As TableDef)


        '****************************************************************
        Dim iFld1 As Long
        Dim Fld1 As Long
        Dim bFound As Boolean
        Dim idx As Index
        Dim idxNeu As Microsoft.Office.Interop.Access.Dao.Index
        ' The template table's index collection is placed in the shared collIndex, which
        ' CreateNewTable also overwrites.
        collIndex = collTables.ClassTables.Item(T).IndexItem
        For Fld1 = 0 To collIndex.iCount - 1

            cIndex = collIndex.ClassIndex.Item(Fld1)
            bFound = False
            If INFOTable.Indexes.Count > 0 Then
                For iFld1 = 0 To INFOTable.Indexes.Count - 1
                    idx = INFOTable.Indexes.Item(iFld1)
                    If cIndex.IndexName = idx.Name Then
                        bFound = True
                        Exit For
                    End If
                Next iFld1
            End If
            If bFound = False Then
                idxNeu = INFOTable.CreateIndex
                With idxNeu
                    idxNeu.Name = cIndex.IndexName
                    idxNeu.Unique = cIndex.Unique
                    idxNeu.Primary = cIndex.Primary
                    idxNeu.IgnoreNulls = cIndex.IgnoreNulls
                    idxNeu.Fields = cIndex.Fields
                    INFOTable.Indexes.Append(idxNeu)
                End With
            End If
        Next Fld1


        If DBZiel.TableDefs.Item(INFOTable.Name).Name <> INFOTable.Name Then
            DBZiel.TableDefs.Append(INFOTable)
        End If

    End Sub
    '****************************************************************
    Public Sub CreateNewTable(ByVal T As Integer, ByVal tdef As TableDef)
        '****************************************************************

        ' Zweck : Die vorgefunden Tabellen vom Typ ClassTables durchlaufen
        '         und in cFields die Eigentschften übertragen vom Typ clsField
        '         Dann die Eigenschaften den jeweiligen Feldern zuweisen


        '****************************************************************
        Dim idx As Index
        Dim Class_Field As Integer
        Dim bErr As Boolean
        Dim cTable As clsTablePropertys
        cTable = collTables.ClassTables.Item(T)

        ' The table is built in memory: cFields is set before each CreateField call, then the
        ' indexes are added, and the table is appended last, so the target only receives it
        ' complete.
        tdef = DBZiel.CreateTableDef(cTable.Tablename)
        With cTable

            For Class_Field = 0 To .collFields.ClassFields.Count - 1

                cFields = .collFields.ClassFields.Item(Class_Field)
                bErr = CreateField(tdef)

            Next
            collIndex = collTables.ClassTables.Item(T).IndexItem
            For Class_Field = 0 To collIndex.iCount - 1
                cIndex = collIndex.ClassIndex.Item(Class_Field)
                idx = tdef.CreateIndex
                With idx
                    idx.Name = cIndex.IndexName
                    idx.Unique = cIndex.Unique
                    idx.Primary = cIndex.Primary
                    idx.IgnoreNulls = cIndex.IgnoreNulls
                    idx.Fields = cIndex.Fields
                    tdef.Indexes.Append(idx)
                End With
            Next
            DBZiel.TableDefs.Append(tdef)
        End With
    End Sub

    ''' <summary>
    ''' Works through late-bound objects on DBZiel. Each field whose Description is empty gets the
    ''' spaced-out field name. A field with no Description property raises an error that is cleared,
    ''' and the property is created with that text. Any other error is shown in a message box.
    ''' </summary>
    Public Function SetTableColumnDescriptions(ByVal sTable As String) As Boolean

        '****************************************************************

        '   Description:        Setzt die Description der Felder einer Tabelle, falls leer

        '****************************************************************

        On Error Resume Next

        Dim db As Object
        Dim tbl As Object
        Dim fld As Object
        Dim prp As Object

        Dim strFieldName As String
        db = DBZiel
        tbl = db.TableDefs(sTable)

        For Each fld In tbl.Fields

            strFieldName = fld.Name
            strFieldName = AddSpacesToName(strFieldName)
            If fld.Properties("Description").Value = "" Then fld.Properties("Description").Value = strFieldName

            ' Err.Number 0 means the description was read and, if empty, written, so this field is
            ' done.
            If Err.Number = 0 Then GoTo SetTableColumnDescriptions_Continue

            If Err.Number = 3270 Then

                Err.Clear()

                prp = fld.CreateProperty("Description", DataTypeEnum.dbText, strFieldName)
                fld.Properties.Append(prp)

            Else

                MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Error")

            End If
SetTableColumnDescriptions_Continue:
        Next

        prp = Nothing
        tbl = Nothing
        db = Nothing

    End Function
    ''' <summary>
    ''' Capitalises the first letter, turns each underscore or hyphen into a space with the next
    ''' letter capitalised, and puts a space before every ASCII capital A to Z. Example: customer_id
    ''' becomes Customer_id, then " Customer Id" (space before C, space for the underscore, i
    ''' capitalised), trimmed to Customer Id. OrderDate gives Order Date, and ID gives I D.
    ''' </summary>
    Private Function AddSpacesToName(ByVal strText As String) As String

        Dim strReturn As String
        Dim strLetter As String
        Dim index As Integer
        Dim bolCaps As Boolean

        On Error Resume Next

        strText = UCase(Left(strText, 1)) & Mid(strText, 2)

        For index = 1 To Len(strText)
            strLetter = Mid(strText, index, 1)
            If strLetter = "_" Or strLetter = "-" Then
                strLetter = " "
                bolCaps = True
            Else
                If bolCaps Then
                    strLetter = UCase(strLetter)
                    bolCaps = False
                Else
                    If Asc(strLetter) >= 65 And Asc(strLetter) <= 90 Then
                        strLetter = " " & strLetter
                    End If
                End If
            End If
            strReturn = strReturn & strLetter
        Next
        AddSpacesToName = Trim(strReturn)
    End Function

    ''' <summary>
    ''' Deletes every report in the database at MainCLS.GetDBPfad, then exports every report from
    ''' the template next to the program into it under the same name. The application's connections
    ''' are closed first and reopened at the end.
    ''' </summary>
    Public Sub CopyReports()

        Dim ZielPfad As String
        Dim VorlagenPfad As String
        Dim AppSource As Microsoft.Office.Interop.Access.Application
        Dim AppDest As Microsoft.Office.Interop.Access.Application
        Dim ReportName As String
        Dim frmProgress As New frmProgressbar

        ZielPfad = MainCLS.GetDBPfad ' Pfad in dem die Datenbank gespeichert wurde
        VorlagenPfad = Application.StartupPath & "\db\Fahrzeuge.accdb"
        ' The program's own connections to the database are closed so Access can open and change
        ' the file.
        Conn.Close()
        OLEDBConn?.Close()
        AppSource = New Microsoft.Office.Interop.Access.Application
        AppDest = New Microsoft.Office.Interop.Access.Application
        ' AppSource opens the copy under the startup folder's db directory, and AppDest opens the
        ' database at MainCLS.GetDBPfad. Reports are deleted from AppDest and then exported from
        ' AppSource into ZielPfad.
        AppSource.OpenCurrentDatabase(VorlagenPfad, False)
        AppDest.OpenCurrentDatabase(ZielPfad, False)
        frmProgress.PRGBar.Maximum = AppDest.CurrentProject.AllReports.Count
        'Löschen der vorhandenen Rerports in der Datenbank, die kopiert werden sollen

        For Index As Integer = 0 To AppDest.CurrentProject.AllReports.Count - 1
            frmProgress.PRGBar.Value = Index
            Application.DoEvents()
            ReportName = AppDest.CurrentProject.AllReports(0).Name
            AppDest.DoCmd.DeleteObject(Microsoft.Office.Interop.Access.AcObjectType.acReport, ReportName)

        Next Index
        frmProgress.PRGBar.Maximum = AppSource.CurrentProject.AllReports.Count

        ' The progress form becomes visible only now, so the deletion steps above update it while
        ' it is hidden.
        frmProgress.Visible = True
        Application.DoEvents()
        With AppDest
            ' The database at ZielPfad is closed here, before the exports below write into that
            ' same file.
            .Application.CloseCurrentDatabase()
            AppDest = Nothing

            For Index As Integer = 0 To AppSource.CurrentProject.AllReports.Count - 1
                frmProgress.PRGBar.Value = Index
                Application.DoEvents()
                ReportName = AppSource.CurrentProject.AllReports(Index).Name
                ' Each template report is exported into ZielPfad under its own name.
                AppSource.DoCmd.TransferDatabase(Microsoft.Office.Interop.Access.AcDataTransferType.acExport, "Microsoft Access", ZielPfad, Microsoft.Office.Interop.Access.AcObjectType.acReport, ReportName, ReportName, True)
                Application.DoEvents()
            Next
            AppSource.Application.CloseCurrentDatabase()
            AppSource = Nothing
            frmProgress.Close()
            frmProgress = Nothing
            ' Reopens the connections that were closed before the copy.
            MainCLS.OpenConnection()
            MainCLS.OpenOLEDBConnection()
        End With

    End Sub
End Module
