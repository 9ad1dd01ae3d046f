ALTER TABLE [MaxData] ADD [pl_maxcurrent] float NULL
GO
ALTER TABLE [MaxData] ADD [pl_maxcurrentd] datetime NULL
GO
ALTER TABLE [MaxData] ADD [pl_min2secvolts] float NULL
GO
ALTER TABLE [MaxData] ADD [pl_min10secvolts] float NULL
GO
ALTER TABLE [MaxData] ADD [pl_diagnostic] int NULL
GO
ALTER TABLE [MaxData] ADD [pl_finish] bit NULL
GO
ALTER TABLE [MaxData] ADD [pl_equalize] bit NULL
GO
ALTER TABLE [MaxData] ADD [pl_ahrsfloat] float NULL
GO
