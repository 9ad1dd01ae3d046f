DELETE FROM ExceptionCategory
GO
DELETE FROM ExceptionType
GO
DELETE FROM ExceptionParmDef
GO
ALTER TABLE [Battery] ADD [PL_BluetoothMAC] nvarchar(17) NOT NULL DEFAULT ''
GO
ALTER TABLE [Charger] ADD [BluetoothAddress] nvarchar(17) NOT NULL DEFAULT ''
GO
CREATE TABLE [BluetoothDevices] ([idx] int NOT NULL, [name] nvarchar(max) NOT NULL, [address] nvarchar(50) NOT NULL, PRIMARY KEY ([idx]))
GO
CREATE TABLE [AutoLogGroup] ([idx] int NOT NULL, [description] nvarchar(max) NOT NULL, [active] bit NOT NULL, [statusEmail] nvarchar(max) NOT NULL, [logEmail] nvarchar(max) NOT NULL, [collectionType] int NOT NULL, [collectPeriodInHours] int NOT NULL, [collectDayOfWeek] int NOT NULL, [collectTimeOfDay] datetime NOT NULL, [retryPeriodInHours] int NOT NULL, [retryWhenConnected] bit NOT NULL, PRIMARY KEY ([idx]))
GO
CREATE TABLE [AutoLogGroupDevices] ([groupIdx] int NOT NULL, [deviceIdx] int NOT NULL)
GO
