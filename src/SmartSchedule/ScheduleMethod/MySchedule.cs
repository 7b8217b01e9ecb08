using System;
using System.Data;
using System.Data.SqlClient;
using System.Windows.Forms;

namespace smartSchedule.ScheduleMethod
{
	/// <summary>
	/// keep the method of "MySchedule" class related to database
	/// </summary>
	public class MySchedule
	{
		/// <summary>
		/// Constant value, Max Word number of the variable "Title" 
		/// </summary>
		private const int MaxTitleLength	= 256;

		/// <summary>
		/// Constant value, Max Word number of the variable "Detail" 
		/// </summary>
		private const int MaxDetailLength	= 8000;


		/// <summary>
		/// "TaskId" is just the primary key of database table
		/// </summary>
		private int TaskId;
		
		
		/// <summary>
		/// "Title" of the schedule 
		/// </summary>
		private string Title;
		
		
		/// <summary>
		/// The DETAIL of the scheudle
		/// </summary>
		private string Detail;


		/// <summary>
		/// "BeginTime" of the schduele,  it record when the schedule should start 
		/// </summary>
		private DateTime BeginTime;


		/// <summary>
		/// "NotifyTime" of the schedule, the time when the schedule will be notified
		/// </summary>
		private DateTime NotifyTime;


		/// <summary>
		/// "NeedNotify" indicates whether the schedule will be notified or not 
		/// </summary>
		private int NeedNotify;


		/// <summary>
		/// "Finished" indicated whether the schedule has been finished or not
		/// </summary>
		private int Finished;


		/// <summary>
		/// "Type" of the schedule
		/// </summary>
		private int Type;


		/// <summary>
		/// "Priority" of the schedule
		/// </summary>
		private int Priority;
		

		/// <summary>
		/// Constructor
		/// </summary>
		public MySchedule()
		{
			InitSchedule(); // Clear all the variables necessary
		}


		/// <summary>
		/// Copy "MySchedule" object
		/// </summary>
		/// <param name="srcSchedule">Object to be copied from</param>
		public MySchedule(ref MySchedule srcSchedule)
		{
			// Brings the fields to their empty state before the copy, as the parameterless
			// constructor does.
			InitSchedule(); // Clear all the variable necessary

			TaskId			= srcSchedule.GetTaskId();
			Title			= srcSchedule.GetTitle();
			Detail			= srcSchedule.GetDetail();
			BeginTime		= srcSchedule.GetBeginTime();
			NotifyTime		= srcSchedule.GetNotifyTime();
			NeedNotify		= srcSchedule.GetNeedNotify();
			Finished		= srcSchedule.GetFinished();
			Type			= srcSchedule.GetScheduleType();
			Priority		= srcSchedule.GetPriority();

			// An invalid source resets every field, TaskId included, so the copy never carries an
			// id for an entry that would fail IsValidSchedule.
			if (!IsValidSchedule()) // if current schedule is not valid
				InitSchedule();     // clear the all variable
		}


		/// <summary>
		/// Clear all the fields of the schedule
		/// </summary>
		private void InitSchedule()
		{
			TaskId			= 0;
			Title			= "";
			Detail			= "";
			// Both times default to the moment of clearing, not to a fixed value.
			BeginTime		= System.DateTime.Now;
			NotifyTime		= System.DateTime.Now;
			NeedNotify		= 0;
			Finished		= 0;
			Type			= 0;
			Priority		= 0;
		}


		/// <summary>
		/// Clear the fields of thie schedule
		/// </summary>
		public void ClearSchedule()
		{
			// Public entry point to the same reset the constructors use.
			InitSchedule();
		}


		/// <summary>
		/// Get all the fields according to the given "ScheduleId"
		/// </summary>
		/// <param name="myConn"> The database connection object </param>
		/// <param name="ScheduleId">Primary key of the schedule</param>
		/// <returns>Get value successfully or not</returns>
		public bool GetScheduleById(ref SqlConnection myConn, int ScheduleId)
		{
			SqlCommand  myCommand = new SqlCommand("GetScheduleById", myConn);
			myCommand.CommandType = CommandType.StoredProcedure;
			myCommand.Parameters.Add("@ScheduleId", ScheduleId);

			// An error while running the command is outside the try, so it reaches the caller
			// instead of returning false.
			SqlDataReader myDataReader = myCommand.ExecuteReader();
			int nTaskId				= 0;
			string sTitle			= "";
			string sDetail			= "";
			DateTime dBeginTime		= System.DateTime.Now;
			DateTime dNotifyTime	= System.DateTime.Now;
			int nNeedNotify			= 0;
			int nFinished			= 0;
			int nType				= 0;
			int nPriority			= 0;

			try
			{
				// When no row comes back, the defaults below are stored: empty Title, zero ids,
				// current time. IsValidSchedule then returns false.
				if (myDataReader.Read())
				{
					nTaskId			= int.Parse(myDataReader["TASK_ID"].ToString().Trim());
					sTitle			= myDataReader["Title"].ToString().Trim();
					sDetail			= myDataReader["Detail"].ToString().Trim();
					dBeginTime		= (System.DateTime)myDataReader["BeginTime"];
					dNotifyTime		= (System.DateTime)myDataReader["NotifyTime"];
					nNeedNotify		= int.Parse(myDataReader["NeedNotify"].ToString().Trim());
					nFinished		= int.Parse(myDataReader["Finished"].ToString().Trim());
					nType			= int.Parse(myDataReader["Type"].ToString().Trim());
					nPriority		= int.Parse(myDataReader["Priority"].ToString().Trim());
				}
			}
			catch
			{
				// The reader is closed on both paths. The connection is left open for the caller.
				myDataReader.Close();
				return false;
			}

			myDataReader.Close();
	
			// Fields are assigned only after every column has parsed, so a failed parse leaves
			// this object unchanged.
			TaskId					= nTaskId;
			Title					= sTitle;
			Detail					= sDetail;
			BeginTime				= dBeginTime;
			NotifyTime				= dNotifyTime;
			NeedNotify				= nNeedNotify;
			Finished				= nFinished;
			Type					= nType;
			Priority				= nPriority;

			// The result also reflects any trimming or truncation IsValidSchedule applies to Title
			// and Detail.
			return IsValidSchedule();
		}
	
	
		/// <summary>
		/// Get all the "Schedule" according the given day
		/// </summary>
		/// <param name="ds">DataSet object where stores the selected records</param>
		/// <param name="myConn">Conncetion object</param>
		/// <param name="GivenDay">Given day</param>
		/// <returns>Success getting schedules or not</returns>
		public bool GetScheduleByGivenDay(ref SqlConnection myConn, ref DataSet ds, ref DateTime GivenDay)
		{
			SqlDataAdapter  myCommand = new SqlDataAdapter("GetScheduleByGivenDay", myConn);
			myCommand.SelectCommand.CommandType = CommandType.StoredProcedure;
			myCommand.SelectCommand.Parameters.Add("@GivenDay", GivenDay);

			
			try
			{
				// Fill writes into the "ScheduleList" table of the given DataSet and keeps rows
				// already there, so calling it twice on one DataSet accumulates results.
				myCommand.Fill(ds, "ScheduleList");
			}
			catch
			{
				return false;
			}

			return true;
		}

		
		/// <summary>
		/// Get all the schedules from schedules table
		/// </summary>
		public bool GetAllSchedule(ref SqlConnection myConn, ref DataSet ds)
		{
			SqlDataAdapter myCommand = new SqlDataAdapter("GetAllSchedule", myConn);
			myCommand.SelectCommand.CommandType = CommandType.StoredProcedure;
				
			try
			{
				myCommand.Fill(ds, "ScheduleList");
			}
			catch
			{
				return false;
			}

			return true;
		}


		/// <summary>
		/// Get all the unfinished schedules from schedules table
		/// </summary>
		public bool GetUnfinishedSchedule(ref SqlConnection myConn, ref DataSet ds)
		{
			SqlDataAdapter myCommand = new SqlDataAdapter("getUnfinishedSchedule", myConn);
			myCommand.SelectCommand.CommandType = CommandType.StoredProcedure;
				
			try
			{
				myCommand.Fill(ds, "ScheduleList");
			}
			catch
			{
				return false;
			}

			return true;
		}


		/// <summary>
		/// Set all the fields of current schedule
		/// </summary>
		/// <param name="nTaskId"></param>
		/// <param name="sTitle"></param>
		/// <param name="sDetail"></param>
		/// <param name="dBeginTime"></param>
		/// <param name="dNotifyTime"></param>
		/// <param name="nNeedNotify"></param>
		/// <param name="nType"></param>
		/// <param name="nPriority"></param>
		public void SetSchedule(int nTaskId, string sTitle, string sDetail, System.DateTime dBeginTime, 
			System.DateTime dNotifyTime, int nNeedNotify, int nType, int nPriority)
		{
			TaskId		= nTaskId;
			Title		= sTitle;
			Detail		= sDetail;
			BeginTime	= dBeginTime;
			NotifyTime	= dNotifyTime;
			NeedNotify	= nNeedNotify;
			Type		= nType;
			Priority	= nPriority;
			
			// Finished is not among the parameters and keeps its earlier value.
			CheckTitle();
			CheckDetail();
		}
	
	
		/// <summary>
		/// Insert a new record into schedule table
		/// </summary>
		/// <param name="myConn">Database connection object</param>
		/// <returns>A operation "successful" or "fail" mark</returns>
		public bool InsertSchedule(ref SqlConnection myConn)
		{
			// This also trims and truncates Title and Detail, so the stored text may be shorter
			// than what was set.
			if (!IsValidSchedule())   // Check current schedule is valid or not
				return false;

			SqlCommand myCommand = new SqlCommand("InsertNewSchedule", myConn);
			myCommand.CommandType = CommandType.StoredProcedure;
			// TaskId and Finished are not sent. The stored procedure decides their values for the
			// new row.
			myCommand.Parameters.Add("@Title", Title);
			myCommand.Parameters.Add("@Detail", Detail);
			myCommand.Parameters.Add("@BeginTime", BeginTime); 
			myCommand.Parameters.Add("@Type", Type);
			myCommand.Parameters.Add("@Priority", Priority);
			myCommand.Parameters.Add("@NeedNotify", NeedNotify);
			myCommand.Parameters.Add("@NotifyTime", NotifyTime);

			try
			{
				myCommand.ExecuteNonQuery();
			}
			catch
			{
				// Any database error comes back as false, with no detail kept.
				return false;
			}

			return true;
		}


		/// <summary>
		/// Check the titles length is bigger than the max length of the title
		/// </summary>
		public void CheckTitle()
		{ 
			// Trimming happens before the length test, so surrounding spaces never count. A null
			// Title throws here.
			Title = Title.Trim();

			// A 300-character title keeps its first 256 characters. At exactly 256 the Substring
			// leaves it as it is.
			if (Title.Length >= MaxTitleLength)
				Title = Title.Substring(0, MaxTitleLength);
		}


		/// <summary>
		/// Check whether detail length is bigger than the max length of the detail
		/// </summary>
		public void CheckDetail()
		{
			Detail = Detail.Trim();

			// Same rule as the title: for example, 9000 characters become 8000.
			if (Detail.Length >= MaxDetailLength)
				Detail = Detail.Substring(0, MaxDetailLength);
		}


		/// <summary>
		/// Chage whether current schedule is valid or not
		/// </summary>
		/// <returns>True -- current schedule is valid</returns>
		/// <returns>false -- current schedule is not valid</returns>
		public bool IsValidSchedule()
		{
			// Checking also changes the object: Title and Detail stay trimmed and cut to length
			// afterwards.
			CheckTitle();
			CheckDetail();

			// Zero in Type or Priority counts as unset. NeedNotify, Finished and the two times are
			// not checked.
			if (Title == "" || Detail == "" || Type == 0 || Priority == 0)
				return false;

			return true;
		}
	
		
		/// <summary>
		/// Return "TaskId"
		/// </summary>
		public int GetTaskId() { return TaskId; }


		/// <summary>
		/// Return "Title"
		/// </summary>
		public string GetTitle() { return Title; }


		/// <summary>
		/// Return "Detail"
		/// </summary>
		public string GetDetail() { return Detail; }


		/// <summary>
		/// Return "BeginTime"
		/// </summary>
		public DateTime GetBeginTime() { return BeginTime; }


		/// <summary>
		/// Return "NotifyTime"
		/// </summary>
		public DateTime GetNotifyTime() { return NotifyTime; }


		/// <summary>
		/// Return "NeedNotify"
		/// </summary>
		public int GetNeedNotify() { return NeedNotify; }


		/// <summary>
		/// Return "Finished"
		/// </summary>
		public int GetFinished() { return Finished; }


		/// <summary>
		/// Return "Type"
		/// </summary>
		public int GetScheduleType() { return Type; }


		/// <summary>
		/// Return "Priority"
		/// </summary>
		public int GetPriority() { return Priority; }
	}
}
