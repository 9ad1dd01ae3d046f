DELETE FROM ExceptionCategory
GO
DELETE FROM ExceptionType
GO
DELETE FROM ExceptionParmDef
GO
DELETE FROM TERMINATION
GO
ALTER TABLE [TERMINATION] ADD [IsError] bit NOT NULL DEFAULT 0
GO
ALTER TABLE [ExceptionType] ADD [exctypesourcepl] bit NOT NULL DEFAULT 0
GO
ALTER TABLE [ExceptionType] ADD [exctypesourceexp] bit NOT NULL DEFAULT 0
GO
ALTER TABLE [ExceptionType] ADD [exctypesortindex] int NOT NULL DEFAULT 0
GO
ALTER TABLE [ExceptionParmDef] ADD [excparmsortindex] int NOT NULL DEFAULT 0
GO
ALTER TABLE [ExceptionParmDef] ADD [excparmvisible] bit NOT NULL DEFAULT 0
GO
