' Example: stores two schedules with MySchedule, lists them back, loads one by its id, and
' writes one scheduled database job of a masterDataSet as XML.
' Run: mono ScheduleExample.exe "Server=...;User Id=...;Password=...;Encrypt=false"
Imports System.Data.SqlClient
Imports smartSchedule.ScheduleMethod

Module Program
    Sub Main(ByVal args() As String)
        ' The connection string comes only from args(0), so running without an argument throws
        ' before any schedule is stored. The connection stays open for every MySchedule call and
        ' is closed after GetScheduleById, because the masterDataSet part below needs no database.
        Dim conn As New SqlConnection(args(0))
        conn.Open()

        Dim nine As Date = Date.Today.AddHours(9)
        ' Two entries start at 09:00 today and 09:00 tomorrow, so the titles differ by date and
        ' the today-only query lists just the first.
        For Each begin As Date In New Date() {nine, nine.AddDays(1)}
            Dim entry As New MySchedule()
            ' The begin time and the time fifteen minutes before it are passed, e.g. 09:00 and
            ' 08:45.
            entry.SetSchedule(0, "Meeting on " & begin.ToString("yyyy-MM-dd"), "Weekly project meeting",
                              begin, begin.AddMinutes(-15), 1, 1, 2)
            Console.WriteLine("InsertSchedule """ & entry.GetTitle() & """: " & entry.InsertSchedule(conn))
        Next

        Dim schedule As New MySchedule()
        Dim all As New DataSet()
        schedule.GetAllSchedule(conn, all)
        PrintList("GetAllSchedule", all)

        Dim today As New DataSet()
        schedule.GetScheduleByGivenDay(conn, today, Date.Today)
        PrintList("GetScheduleByGivenDay (today)", today)

        Dim unfinished As New DataSet()
        schedule.GetUnfinishedSchedule(conn, unfinished)
        PrintList("GetUnfinishedSchedule", unfinished)

        ' The id comes from the first "ScheduleList" row, so an empty result makes Rows(0) throw.
        Dim firstId As Integer = CInt(all.Tables("ScheduleList").Rows(0)("TASK_ID"))
        ' VB evaluates these operands left to right, so GetScheduleById fills this object before
        ' GetTitle and GetDetail read it.
        Console.WriteLine("GetScheduleById " & firstId & ": " & schedule.GetScheduleById(conn, firstId) &
                          ", " & schedule.GetTitle() & " - " & schedule.GetDetail())
        conn.Close()

        Dim jobs As New SmartSchedule.masterDataSet()
        ' The sixteen values follow the ScheduleTime column order, with an empty string as the
        ' thirteenth value.
        jobs.ScheduleTime.AddScheduleTimeRow("BACKUP", "BACKUP DATABASE master TO DISK = 'master.bak'",
                                             "Y", "Y", "Y", "Y", "Y", "N", "N", "Y", "N", "02:00", "",
                                             "master", "Nightly backup of master", Date.Now)
        Console.WriteLine()
        jobs.WriteXml(Console.Out)
        Console.WriteLine()
    End Sub

    Private Sub PrintList(ByVal title As String, ByVal ds As DataSet)
        Console.WriteLine()
        Console.WriteLine(title & ":")
        ' The filled DataSet must hold a table named "ScheduleList" with TASK_ID, Title and
        ' BeginTime columns; ToString prints a DBNull value as empty text.
        For Each row As DataRow In ds.Tables("ScheduleList").Rows
            Console.WriteLine("  " & row("TASK_ID").ToString() & "  " & row("Title").ToString() & "  " & row("BeginTime").ToString())
        Next
    End Sub
End Module
