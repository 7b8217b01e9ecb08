using System;
using System.Data;
using System.Data.SqlClient;
using smartSchedule.ScheduleMethod;
using SqlServerStandIn;
using Xunit;

namespace ScheduleMethod.Tests
{
	public class MyScheduleTests : IDisposable
	{
		/// <summary>
		/// Port 0 lets the listener pick a free port. xUnit makes a new instance for each test, so
		/// no rows are shared between tests.
		/// </summary>
		private readonly StandInServer Server = new StandInServer(0);
		private SqlConnection Conn;

		public MyScheduleTests()
		{
			Server.Start();
			Conn = new SqlConnection("Server=127.0.0.1," + Server.Port + ";User Id=sa;Password=x;Encrypt=false");
			Conn.Open();
		}

		public void Dispose()
		{
			// Only the connection is closed here; the server's threads are background threads.
			Conn.Close();
		}

		private static MySchedule Make(string title, string detail, DateTime begin)
		{
			MySchedule s = new MySchedule();
			// NotifyTime is five minutes before the begin time. The last three values are read
			// back as NeedNotify 1, Type 2 and Priority 3.
			s.SetSchedule(0, title, detail, begin, begin.AddMinutes(-5), 1, 2, 3);
			return s;
		}

		private void Insert(string title, string detail, DateTime begin)
		{
			Assert.True(Make(title, detail, begin).InsertSchedule(ref Conn));
		}

		/// <summary>
		/// Runs one list method on a fresh MySchedule and DataSet and asserts that it returned
		/// true.
		/// </summary>
		private DataTable List(Func<MySchedule, DataSet, bool> job)
		{
			DataSet ds = new DataSet();
			Assert.True(job(new MySchedule(), ds));
			return ds.Tables["ScheduleList"];
		}

		[Fact]
		public void InsertedSchedulesComeBackFromGetAllSchedule()
		{
			DateTime begin = new DateTime(2026, 3, 4, 9, 30, 0);
			// 8000 characters are 16000 bytes of UTF-16, more than the 4088-byte packet body. The
			// reply must span several packets and carry nvarchar(max) data in chunks.
			string longDetail = new string('d', 8000);
			Insert("Meeting", "Room 2", begin);
			Insert("Report", longDetail, begin.AddDays(1));

			DataTable list = List((s, ds) => s.GetAllSchedule(ref Conn, ref ds));

			Assert.Equal(2, list.Rows.Count);
			DataRow first = list.Rows[0];
			Assert.Equal(1, first["TASK_ID"]);
			Assert.Equal("Meeting", first["Title"]);
			Assert.Equal("Room 2", first["Detail"]);
			Assert.Equal(begin, first["BeginTime"]);
			Assert.Equal(begin.AddMinutes(-5), first["NotifyTime"]);
			Assert.Equal(new object[] { 1, 0, 2, 3 },
				new[] { first["NeedNotify"], first["Finished"], first["Type"], first["Priority"] });
			Assert.Equal(longDetail, list.Rows[1]["Detail"]);
		}

		[Fact]
		public void GetScheduleByIdFillsTheObjectOrReturnsFalse()
		{
			// 500 ms is exactly 150 ticks of 1/300 s, so SqlDateTime keeps the value unchanged on
			// the round trip.
			DateTime begin = new DateTime(2026, 3, 4, 21, 30, 0, 500);
			Insert("Meeting", "Room 2", begin);
			Insert("Report", "Quarter", begin);

			MySchedule s = new MySchedule();
			Assert.True(s.GetScheduleById(ref Conn, 2));
			Assert.Equal(2, s.GetTaskId());
			Assert.Equal("Report", s.GetTitle());
			Assert.Equal("Quarter", s.GetDetail());
			Assert.Equal(begin, s.GetBeginTime());
			Assert.Equal(begin.AddMinutes(-5), s.GetNotifyTime());
			Assert.Equal(1, s.GetNeedNotify());
			Assert.Equal(2, s.GetScheduleType());
			Assert.Equal(3, s.GetPriority());

			Assert.False(new MySchedule().GetScheduleById(ref Conn, 99));
		}

		[Fact]
		public void GetScheduleByGivenDayReturnsThatDayOnly()
		{
			DateTime day = new DateTime(2026, 3, 4);
			Insert("Early", "a", day);
			// 23:59 on the same day still matches, while a minute before midnight on the previous
			// day does not, because the server compares only the Date parts.
			Insert("Late", "b", day.AddHours(23).AddMinutes(59));
			Insert("Next day", "c", day.AddDays(1));
			Insert("Day before", "d", day.AddMinutes(-1));

			DataTable list = List((s, ds) => s.GetScheduleByGivenDay(ref Conn, ref ds, ref day));

			Assert.Equal(new object[] { "Early", "Late" }, new[] { list.Rows[0]["Title"], list.Rows[1]["Title"] });
			Assert.Equal(2, list.Rows.Count);
		}

		[Fact]
		public void GetUnfinishedScheduleLeavesOutFinishedRows()
		{
			Insert("Done", "a", DateTime.Today);
			Insert("Open", "b", DateTime.Today);
			// Takes the same lock that Rpc holds while running a procedure, so this edit cannot
			// overlap a call.
			lock (Server.Schedule)
				Server.Schedule.Rows[0]["Finished"] = 1;

			DataTable list = List((s, ds) => s.GetUnfinishedSchedule(ref Conn, ref ds));

			Assert.Equal(1, list.Rows.Count);
			Assert.Equal("Open", list.Rows[0]["Title"]);
		}

		[Theory]
		[InlineData(" \t ", "detail", 1, 1, false)]
		[InlineData("title", "  ", 1, 1, false)]
		[InlineData("title", "detail", 0, 1, false)]
		[InlineData("title", "detail", 1, 0, false)]
		[InlineData(" title ", " detail ", 1, 1, true)]
		public void IsValidScheduleNeedsTextTypeAndPriority(string title, string detail, int type, int priority, bool valid)
		{
			MySchedule s = new MySchedule();
			// Whitespace-only text, or a type or priority of 0, must make the entry invalid;
			// padded text is still valid.
			s.SetSchedule(0, title, detail, DateTime.Now, DateTime.Now, 0, type, priority);
			Assert.Equal(valid, s.IsValidSchedule());
		}

		[Fact]
		public void TitleAndDetailAreTrimmedAndCutToTheirMaximum()
		{
			// Padding must be trimmed before cutting, giving 256 't's and 8000 'd's.
			MySchedule s = Make("  " + new string('t', 300) + "  ", " " + new string('d', 9000), DateTime.Now);
			Assert.Equal(new string('t', 256), s.GetTitle());
			Assert.Equal(new string('d', 8000), s.GetDetail());

			s.SetSchedule(0, " short ", "\tfine\t", DateTime.Now, DateTime.Now, 0, 1, 1);
			Assert.Equal("short", s.GetTitle());
			Assert.Equal("fine", s.GetDetail());
		}

		[Fact]
		public void CopyConstructorCopiesAValidSourceAndClearsAnInvalidOne()
		{
			DateTime begin = new DateTime(2026, 3, 4, 9, 30, 0);
			MySchedule valid = new MySchedule();
			valid.SetSchedule(7, "Meeting", "Room 2", begin, begin, 1, 2, 3);
			MySchedule copy = new MySchedule(ref valid);
			Assert.Equal(7, copy.GetTaskId());
			Assert.Equal("Meeting", copy.GetTitle());
			Assert.Equal(begin, copy.GetBeginTime());

			MySchedule invalid = new MySchedule();
			invalid.SetSchedule(7, "Meeting", "", begin, begin, 1, 2, 3);
			// An empty detail makes the source invalid, so the copy must hold id 0, an empty title
			// and type 0.
			MySchedule cleared = new MySchedule(ref invalid);
			Assert.Equal(0, cleared.GetTaskId());
			Assert.Equal("", cleared.GetTitle());
			Assert.Equal(0, cleared.GetScheduleType());
		}

		[Fact]
		public void InsertScheduleReturnsFalseForAnInvalidEntryOrAClosedConnection()
		{
			MySchedule invalid = Make("Meeting", " ", DateTime.Today);
			Assert.False(invalid.InsertSchedule(ref Conn));

			SqlConnection closed = new SqlConnection(Conn.ConnectionString);
			Assert.False(Make("Meeting", "Room 2", DateTime.Today).InsertSchedule(ref closed));

			// Neither refused insert may add a row to the server's table.
			Assert.Equal(0, Server.Schedule.Rows.Count);
		}
	}
}
