ALTER TABLE [Battery] ADD [PL_BatteryType] int NOT NULL DEFAULT 0
GO
ALTER TABLE [Battery] ADD [PL_CableConfiguration] int NOT NULL DEFAULT 0
GO
ALTER TABLE [Battery] ADD [PL_TruckName] nvarchar(10) NOT NULL DEFAULT ''
GO
ALTER TABLE [Battery] ADD [PL_TruckType] nvarchar(10) NOT NULL DEFAULT ''
GO
ALTER TABLE [Battery] ADD [PL_Tag] nvarchar(64) NOT NULL DEFAULT ''
GO
ALTER TABLE [MaxData] ADD [pl_totalFinishSecs] int NULL
GO
ALTER TABLE [MaxData] ADD [pl_continuousFinishSecs] int NULL
GO
