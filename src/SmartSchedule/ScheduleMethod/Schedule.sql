-- Schema for MySchedule: the schedules table and the five stored procedures it calls (SQL Server).

CREATE TABLE Schedule (
	TASK_ID		int IDENTITY(1,1) PRIMARY KEY,
	Title		nvarchar(256) NOT NULL,
	Detail		nvarchar(max) NOT NULL,
	BeginTime	datetime NOT NULL,
	NotifyTime	datetime NOT NULL,
	NeedNotify	int NOT NULL,
	Finished	int NOT NULL,
	Type		int NOT NULL,
	Priority	int NOT NULL
)
GO

CREATE PROCEDURE InsertNewSchedule
	@Title nvarchar(256), @Detail nvarchar(max), @BeginTime datetime, @Type int,
	@Priority int, @NeedNotify int, @NotifyTime datetime
AS
	INSERT INTO Schedule (Title, Detail, BeginTime, NotifyTime, NeedNotify, Finished, Type, Priority)
	VALUES (@Title, @Detail, @BeginTime, @NotifyTime, @NeedNotify, 0, @Type, @Priority)
GO

CREATE PROCEDURE GetScheduleById @ScheduleId int
AS
	SELECT TASK_ID, Title, Detail, BeginTime, NotifyTime, NeedNotify, Finished, Type, Priority
	FROM Schedule WHERE TASK_ID = @ScheduleId
GO

CREATE PROCEDURE GetScheduleByGivenDay @GivenDay datetime
AS
	SELECT TASK_ID, Title, Detail, BeginTime, NotifyTime, NeedNotify, Finished, Type, Priority
	FROM Schedule
	WHERE BeginTime >= CAST(CAST(@GivenDay AS date) AS datetime)
		AND BeginTime < DATEADD(day, 1, CAST(CAST(@GivenDay AS date) AS datetime))
GO

CREATE PROCEDURE GetAllSchedule
AS
	SELECT TASK_ID, Title, Detail, BeginTime, NotifyTime, NeedNotify, Finished, Type, Priority
	FROM Schedule
GO

CREATE PROCEDURE GetUnfinishedSchedule
AS
	SELECT TASK_ID, Title, Detail, BeginTime, NotifyTime, NeedNotify, Finished, Type, Priority
	FROM Schedule WHERE Finished = 0
GO
