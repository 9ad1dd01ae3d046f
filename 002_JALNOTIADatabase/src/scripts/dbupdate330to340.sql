ALTER TABLE [Shift] ADD [FinishAfterShift] bit NOT NULL DEFAULT 0
GO
CREATE TABLE [DischargeProfile] ([ProfileId] int NOT NULL, [Name] nvarchar(50) NOT NULL, [Description] nvarchar(50) NOT NULL, [bin] nvarchar(10) NOT NULL, [DateChanged] datetime NOT NULL, PRIMARY KEY ([ProfileId]))
GO
CREATE TABLE [DischargeProfileDates] ([DateId] int NOT NULL, [ProfileId] int NOT NULL, [Type] nvarchar(5) NOT NULL, [EntryDate] datetime NOT NULL, PRIMARY KEY ([DateId]))
GO
