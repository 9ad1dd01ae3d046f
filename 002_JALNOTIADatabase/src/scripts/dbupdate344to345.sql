DELETE FROM ExceptionCategory
GO
DELETE FROM ExceptionType
GO
DELETE FROM ExceptionParmDef
GO
CREATE TABLE [Fleet_DailyActivitySlice] ([TruckID] nvarchar(10) NULL, [AppDay] datetime NULL, [StartTime] int NULL, [AHRsChg] int NULL, [AHRsDisc] int NULL, [DurChg] int NULL, [DurDisc] int NULL, [DurIdle] int NULL, [Shift] int NULL, [ShiftStatus] int NULL)
GO
