EXEC master.dbo.xp_cmdshell 'icacls "--FILENAME--" /grant "--USERNAME--":F'
GO
