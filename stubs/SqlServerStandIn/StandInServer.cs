// A stand-in for Microsoft SQL Server, which cannot run here; it is not SQL Server. It speaks just
// enough TDS for System.Data.SqlClient to log in (any login, no TLS) and to call the five stored
// procedures of src/SmartSchedule/ScheduleMethod/Schedule.sql, whose work it does on a table kept
// in memory. Any other procedure or request is answered with an error.
// Start: mono SqlServerStandIn.exe PORT   (listens on 127.0.0.1:PORT)
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlTypes;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace SqlServerStandIn
{
	/// <summary>
	/// Listens on the loopback address and serves each connection on its own thread
	/// </summary>
	public class StandInServer
	{
		/// <summary>
		/// The schedules table that the procedures read and write
		/// </summary>
		public readonly DataTable Schedule = new DataTable("Schedule");

		private readonly TcpListener Listener;

		// Collation sent with strings: LCID 0x0409, SQL_Latin1_General_CP1_CI_AS
		private static readonly byte[] Collation = { 0x09, 0x04, 0xD0, 0x00, 0x34 };

		public StandInServer(int port)
		{
			DataColumn id = Schedule.Columns.Add("TASK_ID", typeof(int));
			id.AutoIncrement = true;
			id.AutoIncrementSeed = 1;
			Schedule.Columns.Add("Title", typeof(string));
			Schedule.Columns.Add("Detail", typeof(string));
			Schedule.Columns.Add("BeginTime", typeof(DateTime));
			Schedule.Columns.Add("NotifyTime", typeof(DateTime));
			foreach (string name in new[] { "NeedNotify", "Finished", "Type", "Priority" })
				Schedule.Columns.Add(name, typeof(int));
			Listener = new TcpListener(IPAddress.Loopback, port);
		}

		/// <summary>
		/// The port listened on, also when 0 asked for a free one
		/// </summary>
		public int Port { get { return ((IPEndPoint)Listener.LocalEndpoint).Port; } }

		public void Start()
		{
			Listener.Start();
			new Thread(() =>
			{
				while (true)
				{
					TcpClient client = Listener.AcceptTcpClient();
					new Thread(() => Serve(client)) { IsBackground = true }.Start();
				}
			}) { IsBackground = true }.Start();
		}

		public static void Main(string[] args)
		{
			StandInServer server = new StandInServer(int.Parse(args[0]));
			server.Start();
			Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" + server.Port);
			Thread.Sleep(Timeout.Infinite);
		}

		private void Serve(TcpClient client)
		{
			using (client)
			using (NetworkStream stream = client.GetStream())
			{
				try
				{
					byte type;
					byte[] message;
					while ((message = ReadMessage(stream, out type)) != null)
					{
						if (type == 0x12)      // PRELOGIN
							Send(stream, PreLoginReply());
						else if (type == 0x10) // LOGIN7
							Send(stream, LoginReply());
						else if (type == 0x03) // RPC
							Send(stream, Rpc(message));
						else
							Send(stream, Error(40000, "Only stored procedure calls are served."));
					}
				}
				catch (IOException)
				{
					// The client has gone
				}
			}
		}

		/// <summary>
		/// Reads the packets of one message up to the one marked end of message; null at end of stream
		/// </summary>
		private static byte[] ReadMessage(Stream stream, out byte type)
		{
			MemoryStream message = new MemoryStream();
			byte[] header = new byte[8];
			type = 0;
			do
			{
				if (!ReadFully(stream, header, 8))
					return null;
				type = header[0];
				byte[] body = new byte[(header[2] << 8 | header[3]) - 8];
				if (!ReadFully(stream, body, body.Length))
					return null;
				message.Write(body, 0, body.Length);
			}
			while ((header[1] & 0x01) == 0);
			return message.ToArray();
		}

		private static bool ReadFully(Stream stream, byte[] buffer, int count)
		{
			for (int read = 0, n; read < count; read += n)
				if ((n = stream.Read(buffer, read, count - read)) == 0)
					return false;
			return true;
		}

		/// <summary>
		/// Sends a reply as tabular result packets of at most 4096 bytes
		/// </summary>
		private static void Send(Stream stream, byte[] payload)
		{
			int offset = 0;
			for (byte packetId = 1; ; packetId++)
			{
				int n = Math.Min(4088, payload.Length - offset);
				bool last = offset + n == payload.Length;
				byte[] header = { 0x04, (byte)(last ? 1 : 0), (byte)((n + 8) >> 8), (byte)(n + 8), 0, 0, packetId, 0 };
				stream.Write(header, 0, 8);
				stream.Write(payload, offset, n);
				offset += n;
				if (last)
					return;
			}
		}

		private static byte[] PreLoginReply()
		{
			// VERSION at offset 11 (6 bytes), ENCRYPTION at 17 (1 byte: not supported), terminator
			return new byte[] { 0x00, 0, 11, 0, 6, 0x01, 0, 17, 0, 1, 0xFF, 15, 0, 0, 0, 0, 0, 0x02 };
		}

		private static byte[] LoginReply()
		{
			MemoryStream body = new MemoryStream();
			BinaryWriter w = new BinaryWriter(body);
			w.Write((byte)1);                             // SQL_TSQL
			w.Write(new byte[] { 0x74, 0x00, 0x00, 0x04 }); // TDS 7.4
			WriteBVarChar(w, "SQL Server stand-in");
			w.Write(new byte[] { 15, 0, 0, 0 });

			MemoryStream reply = new MemoryStream();
			BinaryWriter r = new BinaryWriter(reply);
			r.Write((byte)0xAD);                          // LOGINACK
			r.Write((ushort)body.Length);
			r.Write(body.ToArray());
			r.Write((byte)0xE3);                          // ENVCHANGE: SQL collation
			r.Write((ushort)8);
			r.Write((byte)7);
			r.Write((byte)5);
			r.Write(Collation);
			r.Write((byte)0);
			WriteDone(r, 0xFD, 0, 0);
			return reply.ToArray();
		}

		/// <summary>
		/// Reads the procedure name and its parameters, and runs it
		/// </summary>
		private byte[] Rpc(byte[] message)
		{
			BinaryReader r = new BinaryReader(new MemoryStream(message));
			r.ReadBytes(r.ReadInt32() - 4);               // ALL_HEADERS
			string procedure = Encoding.Unicode.GetString(r.ReadBytes(r.ReadUInt16() * 2));
			r.ReadUInt16();                               // option flags
			Dictionary<string, object> args = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
			try
			{
				while (r.BaseStream.Position < r.BaseStream.Length)
				{
					string name = Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte() * 2));
					r.ReadByte();                         // status flags
					args[name.TrimStart('@')] = ReadValue(r);
				}
				lock (Schedule)
					return Call(procedure, args);
			}
			catch (Exception e)
			{
				return Error(50000, procedure + ": " + e.Message);
			}
		}

		private static object ReadValue(BinaryReader r)
		{
			byte type = r.ReadByte();
			if (type == 0x26)                             // INTN
			{
				r.ReadByte();
				return r.ReadByte() == 0 ? DBNull.Value : (object)r.ReadInt32();
			}
			if (type == 0x6F)                             // DATETIMN
			{
				r.ReadByte();
				return r.ReadByte() == 0 ? DBNull.Value : (object)new SqlDateTime(r.ReadInt32(), r.ReadInt32()).Value;
			}
			if (type != 0xE7)                             // NVARCHAR
				throw new NotSupportedException("parameter type 0x" + type.ToString("X2") + " is not served");
			ushort maxLength = r.ReadUInt16();
			r.ReadBytes(5);                               // collation
			if (maxLength != 0xFFFF)
			{
				ushort length = r.ReadUInt16();
				return length == 0xFFFF ? DBNull.Value : (object)Encoding.Unicode.GetString(r.ReadBytes(length));
			}
			if (r.ReadUInt64() == ulong.MaxValue)         // PLP: total length, then chunks up to a 0
				return DBNull.Value;
			MemoryStream text = new MemoryStream();
			for (int chunk; (chunk = r.ReadInt32()) != 0; )
				text.Write(r.ReadBytes(chunk), 0, chunk);
			return Encoding.Unicode.GetString(text.ToArray());
		}

		/// <summary>
		/// The work of each procedure on the table
		/// </summary>
		private byte[] Call(string procedure, Dictionary<string, object> args)
		{
			switch (procedure.ToLowerInvariant())
			{
				case "insertnewschedule":
					DataRow row = Schedule.NewRow();
					foreach (KeyValuePair<string, object> arg in args)
						row[arg.Key] = arg.Value;
					row["Finished"] = 0;
					Schedule.Rows.Add(row);
					return Result(null, 1);
				case "getschedulebyid":
					return Result(r => r["TASK_ID"].Equals(args["ScheduleId"]), 0);
				case "getschedulebygivenday":
					return Result(r => ((DateTime)r["BeginTime"]).Date == ((DateTime)args["GivenDay"]).Date, 0);
				case "getallschedule":
					return Result(r => true, 0);
				case "getunfinishedschedule":
					return Result(r => r["Finished"].Equals(0), 0);
				default:
					return Error(2812, "Could not find stored procedure '" + procedure + "'.");
			}
		}

		/// <summary>
		/// The rows that match, with all the columns of the table, or only a count where no rows are asked for
		/// </summary>
		private byte[] Result(Func<DataRow, bool> where, int count)
		{
			MemoryStream reply = new MemoryStream();
			BinaryWriter w = new BinaryWriter(reply);
			if (where != null)
			{
				w.Write((byte)0x81);                      // COLMETADATA
				w.Write((ushort)Schedule.Columns.Count);
				foreach (DataColumn column in Schedule.Columns)
				{
					w.Write(0);                           // user type
					w.Write((ushort)1);                   // nullable
					if (column.DataType == typeof(int))
						w.Write(new byte[] { 0x26, 4 });
					else if (column.DataType == typeof(DateTime))
						w.Write(new byte[] { 0x6F, 8 });
					else
					{
						w.Write((byte)0xE7);              // nvarchar(max)
						w.Write((ushort)0xFFFF);
						w.Write(Collation);
					}
					WriteBVarChar(w, column.ColumnName);
				}
				foreach (DataRow row in Schedule.Rows.Cast<DataRow>().Where(where))
				{
					w.Write((byte)0xD1);                  // ROW
					foreach (DataColumn column in Schedule.Columns)
						WriteValue(w, row[column]);
					count++;
				}
			}
			WriteDone(w, 0xFE, 0x10, count);              // DONEPROC with its count, nothing more to come
			return reply.ToArray();
		}

		private static void WriteValue(BinaryWriter w, object value)
		{
			if (value is int)
			{
				w.Write((byte)4);
				w.Write((int)value);
			}
			else if (value is DateTime)
			{
				SqlDateTime time = new SqlDateTime((DateTime)value);
				w.Write((byte)8);
				w.Write(time.DayTicks);
				w.Write(time.TimeTicks);
			}
			else if (value is string)
			{
				byte[] text = Encoding.Unicode.GetBytes((string)value);
				w.Write((ulong)text.Length);
				if (text.Length > 0)
				{
					w.Write(text.Length);
					w.Write(text);
				}
				w.Write(0);
			}
			else if (value is DBNull)
				w.Write((byte)0);
		}

		/// <summary>
		/// An ERROR token of severity 16, which SqlClient raises as SqlException
		/// </summary>
		private static byte[] Error(int number, string text)
		{
			MemoryStream body = new MemoryStream();
			BinaryWriter b = new BinaryWriter(body);
			b.Write(number);
			b.Write((byte)1);                             // state
			b.Write((byte)16);                            // class
			b.Write((ushort)text.Length);
			b.Write(Encoding.Unicode.GetBytes(text));
			WriteBVarChar(b, "stand-in");
			WriteBVarChar(b, "");
			b.Write(1);                                   // line number

			MemoryStream reply = new MemoryStream();
			BinaryWriter w = new BinaryWriter(reply);
			w.Write((byte)0xAA);
			w.Write((ushort)body.Length);
			w.Write(body.ToArray());
			WriteDone(w, 0xFE, 0x02, 0);                  // DONEPROC with DONE_ERROR
			return reply.ToArray();
		}

		private static void WriteDone(BinaryWriter w, byte token, ushort status, long count)
		{
			w.Write(token);
			w.Write(status);
			w.Write((ushort)0);
			w.Write(count);
		}

		private static void WriteBVarChar(BinaryWriter w, string text)
		{
			w.Write((byte)text.Length);
			w.Write(Encoding.Unicode.GetBytes(text));
		}
	}
}
