DROP TABLE [DatabaseInfo]
GO
CREATE TABLE [DatabaseInfo] ([InfoID] int NOT NULL, [Customer] nvarchar(20) NULL, [Description] nvarchar(50) NULL, [DateCreated] datetime NULL, [LastUpdate] datetime NULL, [Version] nvarchar(10) NULL, [DataStartDate] datetime NULL, [DataSources] nvarchar(max) NOT NULL, [UseExclusionList] bit NOT NULL, [UseInclusionList] bit NOT NULL, PRIMARY KEY ([InfoID]))
GO
ALTER TABLE [MaxData] ADD [mixtime] int NULL
GO
ALTER TABLE [MaxData] ADD [appday] datetime NULL
GO
