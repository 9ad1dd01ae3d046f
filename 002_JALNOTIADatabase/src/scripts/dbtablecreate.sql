CREATE TABLE [MaxData] ([idx] nvarchar(22) NOT NULL, [rectype] nvarchar(1) NOT NULL, [cdata] bit NOT NULL, [bdata] bit NOT NULL, [transid] int NULL, [bin] nvarchar(10) NULL, [cid] nvarchar(10) NULL, [bccn] int NULL, [cd] datetime NULL, [cst] int NULL, [tct] int NULL, [pcv] float NULL, [ecv] float NULL, [mcv] float NULL, [bvmax] float NULL, [bvmaxd] datetime NULL, [bvmaxt] int NULL, [bvmin] float NOT NULL, [bvmind] datetime NULL, [bvmint] int NULL, [bellow] bit NULL, [eellow] bit NULL, [btb] int NULL, [bte] int NULL, [btmax] int NULL, [btmaxd] datetime NULL, [btmaxt] int NULL, [btmin] float NULL, [btmind] datetime NULL, [btmint] int NULL, [bsc] int NULL, [esc] int NULL, [mca] int NULL, [ahr] int NULL, [timetk] int NULL, [timecc] int NULL, [timecv] int NULL, [timefin] int NULL, [timeeq] int NULL, [rct] int NULL, [mixtime] int NULL, [appday] datetime NULL, [pl_maxcurrent] float NULL, [pl_maxcurrentd] datetime NULL, [pl_min2secvolts] float NULL, [pl_min10secvolts] float NULL, [pl_diagnostic] int NULL, [pl_finish] bit NULL, [pl_equalize] bit NULL, [pl_ahrsfloat] float NULL, [pl_truckID] nvarchar(10) NULL, [pl_totalFinishSecs] int NULL, [pl_continuousFinishSecs] int NULL, PRIMARY KEY ([idx]))
GO
CREATE TABLE [Battery] ([bin] nvarchar(10) NOT NULL, [bsn] nvarchar(10) NULL, [bmn] nvarchar(8) NULL, [bv] int NULL, [bah] int NULL, [bm] int NULL, [bsed] nvarchar(6) NULL, [lookupgrp] int NULL, [reportlvl] int NULL, [tagname] nvarchar(20) NULL, [longname] nvarchar(80) NULL, [InfoID] int NULL, [ScheduleID] int NULL, [PL_Data] bit NOT NULL, [PL_Data_Version] int NOT NULL, [PL_BatteryType] int NOT NULL, [PL_CableConfiguration] int NOT NULL, [PL_TruckName] nvarchar(10) NOT NULL, [PL_TruckType] nvarchar(10) NOT NULL, [PL_Tag] nvarchar(64) NOT NULL, [PL_BluetoothMAC] nvarchar(17) NOT NULL, [PL_StartingCycles] int NOT NULL, [PL_StartingAHRs] int NOT NULL, PRIMARY KEY ([bin]))
GO
CREATE TABLE [Charger] ([cid] nvarchar(10) NOT NULL, [cfv] nvarchar(10) NULL, [cmn] int NULL, [lookupgrp] int NULL, [reportlvl] int NULL, [tagname] nvarchar(20) NULL, [longname] nvarchar(80) NULL, [InfoID] int NULL, [BluetoothAddress] nvarchar(17) NOT NULL, PRIMARY KEY ([cid]))
GO
CREATE TABLE [ChargerModel] ([cmn] int NOT NULL, [Model] nvarchar(80) NOT NULL, PRIMARY KEY ([cmn]))
GO
CREATE TABLE [Manufacturer] ([Code] int NOT NULL, [Manufacturer] nvarchar(80) NOT NULL, PRIMARY KEY ([Code]))
GO
CREATE TABLE [TERMINATION] ([Code] int NOT NULL, [Reason] nvarchar(80) NOT NULL, [IsError] bit NOT NULL, PRIMARY KEY ([Code]))
GO
CREATE TABLE [lookupgrp] ([lookupgrp] int NOT NULL, [grpname] nvarchar(16) NOT NULL, [grpdesc] nvarchar(80) NULL, PRIMARY KEY ([lookupgrp]))
GO
CREATE TABLE [ExceptionCategory] ([excctgid] int NOT NULL, [excctgname] nvarchar(40) NOT NULL, [excctgdesc] nvarchar(80) NOT NULL, PRIMARY KEY ([excctgid]))
GO
CREATE TABLE [ExceptionType] ([exctypeid] int NOT NULL, [excctgid] int NOT NULL, [exctypename] nvarchar(40) NOT NULL, [exctypedesc] nvarchar(80) NULL, [exctypesourcepl] bit NOT NULL, [exctypesourceexp] bit NOT NULL, [exctypesortindex] int NOT NULL, PRIMARY KEY ([exctypeid]))
GO
CREATE TABLE [ExceptionParmDef] ([excparmdefid] int NOT NULL, [exctypeid] int NOT NULL, [excparmname] nvarchar(40) NOT NULL, [excparmdesc] nvarchar(80) NULL, [excparmtype] int NOT NULL, [excparmdefault] float NOT NULL, [excparmhlimit] float NOT NULL, [excparmllimit] float NOT NULL, [excparmsortindex] int NOT NULL, [excparmvisible] bit NOT NULL, PRIMARY KEY ([excparmdefid]))
GO
CREATE TABLE [ExceptionParameter] ([excparmid] int NOT NULL, [excparmdefid] int NOT NULL, [excparmvalue] float NOT NULL, [lookupgrp] int NULL, [bin] nvarchar(10) NULL, [cid] nvarchar(10) NULL, PRIMARY KEY ([excparmid]))
GO
CREATE TABLE [ExceptionLog] ([excid] int NOT NULL, [excdate] datetime NOT NULL, [excrecdate] datetime NOT NULL, [exctypeid] int NOT NULL, [idx] nvarchar(22) NOT NULL, [bin] nvarchar(10) NOT NULL, [cid] nvarchar(10) NOT NULL, [excack] bit NOT NULL, [excackdate] datetime NOT NULL, [excacknote] nvarchar(80) NOT NULL, [excsum] int NOT NULL, PRIMARY KEY ([excid]))
GO
CREATE TABLE [LogAudit] ([LogID] int IDENTITY(1,1) NOT NULL, [FileName] nvarchar(80) NULL, [DateMerged] datetime NULL, [ChargerID] nvarchar(10) NULL, [FirmwareVersion] nvarchar(10) NULL, [DateUploaded] datetime NULL, [Records] int NULL, [RecordsAdded] int NULL, PRIMARY KEY ([LogID]))
GO
CREATE TABLE [DatabaseInfo] ([InfoID] int NOT NULL, [Customer] nvarchar(20) NULL, [Description] nvarchar(50) NULL, [DateCreated] datetime NULL, [LastUpdate] datetime NULL, [Version] nvarchar(10) NULL, [DataStartDate] datetime NULL, [DataSources] nvarchar(max) NOT NULL, [UseExclusionList] bit NOT NULL, [UseInclusionList] bit NOT NULL, PRIMARY KEY ([InfoID]))
GO
CREATE TABLE [Schedule] ([ScheduleID] int NOT NULL, [ScheduleName] nvarchar(20) NULL, [Workdays] int NOT NULL, [FinishMon] bit NOT NULL, [FinishTue] bit NOT NULL, [FinishWed] bit NOT NULL, [FinishThu] bit NOT NULL, [FinishFri] bit NOT NULL, [FinishSat] bit NOT NULL, [FinishSun] bit NOT NULL, PRIMARY KEY ([ScheduleID]))
GO
CREATE TABLE [Shift] ([ShiftID] int NOT NULL, [ScheduleID] int NOT NULL, [ShiftNum] int NOT NULL, [ShiftStart] datetime NOT NULL, [ShiftEnd] datetime NOT NULL, [FinishAfterShift] bit NOT NULL, PRIMARY KEY ([ShiftID]))
GO
CREATE TABLE [ShiftBreak] ([BreakID] int NOT NULL, [ShiftID] int NOT NULL, [BreakStart] datetime NOT NULL, [BreakEnd] datetime NOT NULL, [BreakCharge] bit NOT NULL, [BreakFinish] bit NOT NULL, PRIMARY KEY ([BreakID]))
GO
CREATE TABLE [Truck] ([pl_truckID] nvarchar(10) NOT NULL, [bmn] nvarchar(8) NULL, [trucksed] nvarchar(6) NULL, [lookupgrp] int NULL, [reportlvl] int NULL, [tagname] nvarchar(20) NULL, [longname] nvarchar(80) NULL, [InfoID] int NULL, [ScheduleID] int NULL, PRIMARY KEY ([pl_truckID]))
GO
CREATE TABLE [AutoLogGroup] ([idx] int NOT NULL, [description] nvarchar(max) NOT NULL, [active] bit NOT NULL, [statusEmail] nvarchar(max) NOT NULL, [logEmail] nvarchar(max) NOT NULL, [collectionType] int NOT NULL, [collectPeriodInHours] int NOT NULL, [collectDayOfWeek] int NOT NULL, [collectTimeOfDay] datetime NOT NULL, [retryPeriodInHours] int NOT NULL, [retryWhenConnected] bit NOT NULL, PRIMARY KEY ([idx]))
GO
CREATE TABLE [AutoLogGroupDevices] ([groupIdx] int NOT NULL, [deviceIdx] int NOT NULL)
GO
CREATE TABLE [BluetoothDevices] ([idx] int NOT NULL, [name] nvarchar(max) NOT NULL, [address] nvarchar(50) NOT NULL, PRIMARY KEY ([idx]))
GO
CREATE TABLE [DischargeProfile] ([ProfileId] int NOT NULL, [Name] nvarchar(50) NOT NULL, [Description] nvarchar(50) NOT NULL, [bin] nvarchar(10) NOT NULL, [DateChanged] datetime NOT NULL, PRIMARY KEY ([ProfileId]))
GO
CREATE TABLE [DischargeProfileDates] ([DateId] int NOT NULL, [ProfileId] int NOT NULL, [Type] nvarchar(5) NOT NULL, [EntryDate] datetime NOT NULL, PRIMARY KEY ([DateId]))
GO
CREATE TABLE [tmpReportData] ([bin] nvarchar(10) NOT NULL, [appDay] datetime NOT NULL, [chargeAHR] int NOT NULL, [dischargeAHR] int NOT NULL, [plugins] int NOT NULL, [chargeMins] int NOT NULL, [dischargeMins] int NOT NULL, [idleMins] int NOT NULL, [chargeMinsFormatted] nvarchar(10) NOT NULL, [dischargeMinsFormatted] nvarchar(10) NOT NULL, [idleMinsFormatted] nvarchar(10) NOT NULL, [startChargeTemp] int NOT NULL, [startDischargeTemp] int NOT NULL, [endChargeTemp] int NOT NULL, [endDischargeTemp] int NOT NULL, [startChargeSOC] int NOT NULL, [startDischargeSOC] int NOT NULL, [endChargeSOC] int NOT NULL, [endDischargeSOC] int NOT NULL, [fineqCount] int NOT NULL, [dayCount] int NOT NULL, [MaxSOC] int NOT NULL, [MinSOC] int NOT NULL, [MaxTemp] int NOT NULL, [MinTemp] int NOT NULL, [MaxVoltage] float NOT NULL, [MinVoltage] float NOT NULL)
GO
CREATE TABLE [Fleet_DailyActivitySlice] ([TruckID] nvarchar(10) NULL, [AppDay] datetime NULL, [StartTime] int NULL, [AHRsChg] int NULL, [AHRsDisc] int NULL, [DurChg] int NULL, [DurDisc] int NULL, [DurIdle] int NULL, [Shift] int NULL, [ShiftStatus] int NULL)
GO
