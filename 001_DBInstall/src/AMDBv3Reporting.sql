-- Schema of the reporting database (AMDBv3REPORTING): jobs, archived files and their actions.
CREATE TABLE [dbo].[_JOBS] (
    _ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    _JOBNAME nvarchar(50) NULL,
    _LASTPROCESSED datetime NULL,
    _SCHEDULED bit NULL
)
GO
CREATE TABLE [dbo].[_FILES] (
    _ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    _JOBID int NULL,
    _FILENAME nvarchar(max) NULL,
    _PATH nvarchar(max) NULL,
    _SIZE bigint NULL,
    _HASH nvarchar(max) NULL
)
GO
CREATE TABLE [dbo].[_ACTIONS] (
    _ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    _JOBID int NULL,
    _FILEID int NULL,
    _date datetime NULL
)
GO
CREATE TABLE [dbo].[_ACTIONTYPES] (
    _ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    _ACTIONTYPE nvarchar(50) NULL
)
GO
