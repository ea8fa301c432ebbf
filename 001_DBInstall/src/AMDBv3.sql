-- Schema of the main database (AMDBv3): the tables that the parts read and write.
CREATE TABLE [dbo].[JOBS_RUNNING] (
    Job_Name nvarchar(50) NOT NULL PRIMARY KEY,
    Control_ArchiveDate datetime NULL,
    Control_ShouldRun bit NULL,
    Control_IsRunning bit NULL,
    Stats_Status nvarchar(max) NULL,
    Stats_CurrentItem nvarchar(max) NULL,
    Stats_FileCountChecked bigint NULL,
    Stats_FileCountMigrated bigint NULL,
    Stats_FileSizeChecked bigint NULL,
    Stats_FileSizeMigrated bigint NULL,
    Stats_ErrorCount bigint NULL,
    Stats_StartTime datetime NULL
)
GO
CREATE TABLE [dbo].[JOBS_SCHEDULED] (
    Job_Name nvarchar(50) NOT NULL PRIMARY KEY,
    Job_Sources nvarchar(max) NULL,
    Job_Destinations nvarchar(max) NULL,
    Job_ArchiveLocation nvarchar(max) NULL,
    Control_ArchiveDays int NOT NULL,
    Control_ArchiveMonths int NOT NULL,
    Control_ArchiveYears int NOT NULL,
    Control_UseModified bit NOT NULL,
    Control_MigrateType int NOT NULL,
    Control_DeleteEmpty bit NOT NULL,
    Control_Utilization int NOT NULL,
    Control_Archivetext nvarchar(max) NULL,
    Control_Schedule_Type int NOT NULL,
    Control_Schedule_Time datetime NOT NULL,
    Control_Schedule_Weekly_Days nvarchar(max) NULL,
    Control_Schedule_Once_Date datetime NULL,
    Control_Schedule_Monthly_DayInst int NULL,
    Control_Schedule_Monthly_Day int NULL,
    Control_RunNow bit NULL,
    Control_Notify_Addresses nvarchar(max) NULL,
    Control_Job_Type int NOT NULL,
    Control_TestRun bit NOT NULL,
    Control_ArchiveNoExten bit NOT NULL,
    Stats_LastRunResult int NOT NULL,
    Control_ArchiveAllFiles bit NULL,
    Control_MaxSize bigint NULL,
    Control_MinSize bigint NULL,
    Control_Exclusions nvarchar(max) NULL,
    Control_BESecurity bit NULL
)
GO
CREATE TABLE [dbo].[SETTINGS] (
    _setting nvarchar(50) NOT NULL PRIMARY KEY,
    _txtvalue nvarchar(max) NULL,
    _intvalue bigint NULL,
    _boolvalue bit NULL,
    _timevalue datetime NULL
)
GO
CREATE TABLE [dbo].[JOBEXTINST] (
    _id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Job_name nvarchar(50) NULL,
    Extension nvarchar(50) NULL,
    Include bit NOT NULL,
    xcvxcv nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[EXCLUSIONS] (
    _id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Exclusion nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[EXTENSIONS] (
    _id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Extension nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[TASKS_PREJOB] (
    _id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Job_Name nvarchar(50) NULL,
    Task nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[TASKS_POSTJOB] (
    _id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Job_Name nvarchar(50) NULL,
    Task nvarchar(max) NULL
)
GO
