Imports System.Data
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Xml.Serialization
Imports SmartSchedule
Imports Xunit

Public Class MasterDataSetTests
    ''' <summary>
    ''' The fixed timestamp lets AssertJob compare LastRunDate exactly after each round trip.
    ''' </summary>
    Private Shared ReadOnly LastRun As Date = New Date(2026, 3, 4, 2, 30, 0)

    Private Shared Function AddJob(ByVal ds As masterDataSet) As masterDataSet.ScheduleTimeRow
        ' The sixteen arguments are in ScheduleTime column order, and AssertJob checks them in the
        ' same order.
        Return ds.ScheduleTime.AddScheduleTimeRow("JOB1", "EXEC dbo.Backup", "Y", "N", "Y", "N", "Y", "N", "N",
                                                  "N", "Y", "02:30", "4", "master", "Nightly backup", LastRun)
    End Function

    Private Shared Sub AssertJob(ByVal ds As masterDataSet)
        Assert.Equal(1, ds.ScheduleTime.Count)
        Dim row As masterDataSet.ScheduleTimeRow = ds.ScheduleTime(0)
        ' The fifteen string columns are compared as one array so that a mismatch reports its
        ' position; the Date column is checked on its own below.
        Assert.Equal(New String() {"JOB1", "EXEC dbo.Backup", "Y", "N", "Y", "N", "Y", "N", "N", "N", "Y", "02:30", "4", "master", "Nightly backup"},
                     New String() {row.JobCode, row.JobFunction, row.Mon, row.Tue, row.Wed, row.Thu, row.Fri, row.Sat, row.Sun,
                                   row.IsDaily, row.IsEveryHour, row.FixTime, row.EveryHour, row.DBName, row.JobDesc})
        Assert.Equal(LastRun, row.LastRunDate)
    End Sub

    <Fact>
    Public Sub AddScheduleTimeRowKeepsAllSixteenValues()
        Dim ds As New masterDataSet()
        Dim row As masterDataSet.ScheduleTimeRow = AddJob(ds)
        ' AddScheduleTimeRow returns the same row object it put into the table.
        Assert.Same(row, ds.ScheduleTime(0))
        AssertJob(ds)
    End Sub

    <Fact>
    Public Sub UnsetColumnsReadAsNullAndThrowStrongTypingException()
        Dim ds As New masterDataSet()
        ' NewScheduleTimeRow gives a row that is not yet attached, and only JobCode is set before
        ' adding, so every other column stays DBNull.
        Dim row As masterDataSet.ScheduleTimeRow = ds.ScheduleTime.NewScheduleTimeRow()
        row.JobCode = "JOB2"
        ds.ScheduleTime.AddScheduleTimeRow(row)

        Assert.False(row.IsJobCodeNull())
        Assert.True(row.IsLastRunDateNull())
        ' The typed getters throw StrongTypingException on DBNull, so callers must check the
        ' matching Is...Null method first.
        Assert.Throws(Of StrongTypingException)(Function() row.LastRunDate)
        Assert.Throws(Of StrongTypingException)(Function() row.DBName)

        ' SetJobCodeNull turns a set value back into DBNull, after which the getter throws as
        ' well.
        row.SetJobCodeNull()
        Assert.True(row.IsJobCodeNull())
        Assert.Throws(Of StrongTypingException)(Function() row.JobCode)
    End Sub

    <Fact>
    Public Sub RowEventsCarryTheTypedRowAndActionUntilRemoved()
        Dim ds As New masterDataSet()
        Dim changed As New List(Of masterDataSet.ScheduleTimeRowChangeEvent)
        Dim deleted As New List(Of masterDataSet.ScheduleTimeRowChangeEvent)
        AddHandler ds.ScheduleTime.ScheduleTimeRowChanged, Sub(sender, e) changed.Add(e)
        AddHandler ds.ScheduleTime.ScheduleTimeRowDeleted, Sub(sender, e) deleted.Add(e)

        Dim row As masterDataSet.ScheduleTimeRow = AddJob(ds)
        row.DBName = "msdb"
        ds.ScheduleTime.RemoveScheduleTimeRow(row)

        ' Adding gives Add and setting DBName gives Change. The test expects the removal to show
        ' up only through ScheduleTimeRowDeleted, as a single Delete event.
        Assert.Equal(New DataRowAction() {DataRowAction.Add, DataRowAction.Change}, changed.Select(Function(e) e.Action).ToArray())
        Assert.All(changed, Sub(e) Assert.Same(row, e.Row))
        Assert.Equal(DataRowAction.Delete, Assert.Single(deleted).Action)
        Assert.Same(row, deleted(0).Row)
        Assert.Equal(0, ds.ScheduleTime.Count)
    End Sub

    <Fact>
    Public Sub WriteXmlThenReadXmlGivesBackTheRows()
        Dim ds As New masterDataSet()
        AddJob(ds)
        Dim xml As New StringWriter()
        ' WriteSchema puts the schema ahead of the rows in the same XML, and ReadXml takes both
        ' from that one reader.
        ds.WriteXml(xml, XmlWriteMode.WriteSchema)

        Dim loaded As New masterDataSet()
        loaded.ReadXml(New StringReader(xml.ToString()))
        AssertJob(loaded)
    End Sub

    <Fact>
    Public Sub XmlSerializerRoundTripGivesBackTheRows()
        Dim ds As New masterDataSet()
        AddJob(ds)
        ' This test covers the XmlSerializer path, which is separate from WriteXml and ReadXml.
        Dim serializer As New XmlSerializer(GetType(masterDataSet))
        Dim xml As New StringWriter()
        serializer.Serialize(xml, ds)

        AssertJob(CType(serializer.Deserialize(New StringReader(xml.ToString())), masterDataSet))
    End Sub

    <Fact>
    Public Sub BinaryFormatterRoundTripGivesBackTheRows()
        Dim ds As New masterDataSet()
        AddJob(ds)
        Dim stream As New MemoryStream()
        Dim formatter As New BinaryFormatter()
        formatter.Serialize(stream, ds)
        ' The stream is rewound here, or Deserialize would start reading at its end.
        stream.Position = 0

        AssertJob(CType(formatter.Deserialize(stream), masterDataSet))
    End Sub

    <Fact>
    Public Sub CloneKeepsTheTypedTableWithoutRows()
        Dim ds As New masterDataSet()
        AddJob(ds)
        ' Clone copies the structure but not the rows. The checks confirm that the 16 columns, the
        ' typed table property and the Date type of LastRunDate all survive.
        Dim copy As masterDataSet = CType(ds.Clone(), masterDataSet)

        Assert.Equal(0, copy.ScheduleTime.Count)
        Assert.Equal(16, copy.ScheduleTime.Columns.Count)
        Assert.Same(copy.Tables("ScheduleTime"), copy.ScheduleTime)
        Assert.Equal(GetType(Date), copy.ScheduleTime.LastRunDateColumn.DataType)
        ' ImportRow copies the original row into the clone, so AssertJob passes only if the cloned
        ' column layout matches the original.
        copy.ScheduleTime.ImportRow(ds.ScheduleTime(0))
        AssertJob(copy)
    End Sub
End Class
