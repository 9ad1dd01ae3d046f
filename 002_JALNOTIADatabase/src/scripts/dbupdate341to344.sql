ALTER TABLE [MaxData] ADD [pl_truckID] nvarchar(10) NULL
GO
ALTER TABLE [Battery] ADD [PL_Data] bit NOT NULL DEFAULT 0
GO
ALTER TABLE [Battery] ADD [PL_Data_Version] int NOT NULL DEFAULT 0
GO
CREATE TABLE [Truck] ([pl_truckID] nvarchar(10) NOT NULL, [bmn] nvarchar(8) NULL, [trucksed] nvarchar(6) NULL, [lookupgrp] int NULL, [reportlvl] int NULL, [tagname] nvarchar(20) NULL, [longname] nvarchar(80) NULL, [InfoID] int NULL, [ScheduleID] int NULL, PRIMARY KEY ([pl_truckID]))
GO
