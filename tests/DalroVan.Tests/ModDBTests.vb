Imports System.IO
Imports Microsoft.Office.Interop.Access.Dao

Public Class ModDBTests
    ''' <summary>
    ''' Opens the file through a new Access application's DBEngine and reads the field's Description
    ''' property. The Finally block closes the database even when the table, field or property
    ''' lookup throws, so the file is not left open.
    ''' </summary>
    Private Shared Function Description(ByVal file As String, ByVal table As String, ByVal field As String) As Object
        Dim db As Database = New Microsoft.Office.Interop.Access.Application().DBEngine.OpenDatabase(file)
        Try
            Return db.TableDefs(table).Fields(field).Properties("Description").Value
        Finally
            db.Close()
        End Try
    End Function

    <Fact>
    Public Sub CheckTablesAndFieldsPutsBackTheTemplatesTableColumnIndexAndRelationsWithDescriptions()
        ' Each TestDb.Create points the DBPfad setting and modMain.Conn at the file it makes, so
        ' the later Create for work repoints the program at the working database.
        Dim template As String = TestDb.Create()
        ' These indexes are added only to the template, and the assertions below expect them in
        ' the working database afterwards.
        TestDb.Scalar(template, "CREATE INDEX ixFahrtenbuchFahrzeugDatum ON Fahrtenbuch (FahrzeugID, Datum)")
        TestDb.Scalar(template, "CREATE INDEX ixTermineFahrzeug ON Termine (FahrzeugID)")
        TestDb.Scalar(template, "CREATE INDEX ixAnlass ON Anlässe (Anlass)")
        Dim db As Database = New Microsoft.Office.Interop.Access.Application().DBEngine.OpenDatabase(template)
        Dim fld As Field = db.TableDefs("Anlässe").Fields("Anlass")
        ' Anlässe is dropped from the working database below, so this description can only come
        ' back with the recreated table.
        fld.Properties.Append(fld.CreateProperty("Description", DataTypeEnum.dbText, "Anlass der Fahrt"))
        ' A description the working database's field does not have yet.
        fld = db.TableDefs("Kontakte").Fields("Vorname")
        fld.Properties.Append(fld.CreateProperty("Description", DataTypeEnum.dbText, "Vorname des Kontakts"))
        ' Two relations on the same field name.
        For Each child As String In {"Termine", "Kontakte"}
            Dim rel As Relation = db.CreateRelation("Fahrzeug" & child, "Fahrzeuge", child, 0)
            Dim relField As Field = rel.CreateField("ID")
            relField.ForeignName = "FahrzeugID"
            rel.Fields.Append(relField)
            db.Relations.Append(rel)
        Next
        ' Closed before the working database is made, so the template file is no longer held open
        ' while it is read.
        db.Close()
        Dim work As String = TestDb.Create()
        ' The working database loses a whole table and a single column, and the test checks that
        ' both come back.
        TestDb.Scalar(work, "DROP TABLE Anlässe")
        TestDb.Scalar(work, "ALTER TABLE Kontakte DROP COLUMN Bild")

        ' DialogOK's timer clicks OK on the modal message boxes shown during the read. Its ticks
        ' only run while a modal loop pumps messages.
        Using New DialogOK()
            ' The order of calls matters: read the template first, then open the target, then
            ' compare the two.
            DalroVan.modDB.ReadVorlageTabelle(template)
        End Using
        DalroVan.modDB.OpenZielDatenbank(work)
        Using New DialogOK()
            DalroVan.modDB.CheckTablesAndFields()
        End Using

        ' The recreated table must match exactly, with quoted names and ID as an AUTOINCREMENT
        ' primary key.
        Assert.Equal("CREATE TABLE ""Anlässe"" (""ID"" INTEGER PRIMARY KEY AUTOINCREMENT, ""Anlass"" TEXT)", TestDb.Scalar(work, "SELECT sql FROM sqlite_master WHERE name = 'Anlässe'"))
        ' The expected value is 1L because SQLite's count comes back through ExecuteScalar as an
        ' Int64.
        Assert.Equal(1L, TestDb.Scalar(work, "SELECT count(*) FROM pragma_table_info('Kontakte') WHERE name = 'Bild'"))
        Assert.Equal("FahrzeugID,Datum", TestDb.Scalar(work, "SELECT group_concat(name) FROM pragma_index_info('ixFahrtenbuchFahrzeugDatum')"))
        Assert.Equal("FahrzeugID|Anlass", TestDb.Scalar(work, "SELECT (SELECT group_concat(name) FROM pragma_index_info('ixTermineFahrzeug')) || '|' || (SELECT group_concat(name) FROM pragma_index_info('ixAnlass'))"))
        Assert.Equal("T_FahrzeugTermine Fahrzeuge.ID Termine.FahrzeugID,T_FahrzeugKontakte Fahrzeuge.ID Kontakte.FahrzeugID",
                     TestDb.Scalar(work, "SELECT group_concat(Name || ' ' || TableName || '.' || FieldName || ' ' || ForeignTable || '.' || ForeignName) FROM MSysRelations"))
        ' The template's description, or else the field's name spaced at its capitals.
        Assert.Equal("Anlass der Fahrt", Description(work, "Anlässe", "Anlass"))
        ' ID has no description in the template, so the fallback spaces the name at its capitals:
        ' the capital D gets a space before it, giving "I D".
        Assert.Equal("I D", Description(work, "Anlässe", "ID"))
        Assert.Equal("Vorname des Kontakts", Description(work, "Kontakte", "Vorname"))
    End Sub

    <Fact>
    Public Sub CopyReportsReplacesTheReportsWithTheTemplatesAndReopensTheConnection()
        ' The template is db\Fahrzeuge.accdb beside the program; under the test runner that is the runner's folder.
        Dim made As Boolean
        Dim template As String = TestDb.BeimProgramm(made)
        Dim work As String = TestDb.Create()
        TestDb.Scalar(work, "DROP VIEW Lizenzinfos")
        TestDb.Scalar(work, "CREATE VIEW Alt AS SELECT ID FROM Fahrzeuge")
        Try
            DalroVan.modDB.CopyReports()

            Assert.Equal(TestDb.Scalar(template, "SELECT group_concat(name) FROM sqlite_master WHERE type = 'view'"),
                         TestDb.Scalar(work, "SELECT group_concat(name) FROM sqlite_master WHERE type = 'view'"))
            Dim rs As New ADODB.Recordset
            rs.Open("Select * From Lizenzinfos", DalroVan.modMain.Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            Assert.True(rs.EOF)
            rs.Close()
        Finally
            If made Then File.Delete(template)
        End Try
    End Sub
End Class
