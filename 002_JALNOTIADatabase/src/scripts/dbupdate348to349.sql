DROP VIEW BatterySummary
GO
CREATE VIEW BatterySummary AS SELECT b.bin, b.bsn, b.bmn, b.bv, b.bah, b.bm, b.bsed, b.tagname, b.longname, m.Manufacturer, (SELECT COUNT(*) FROM MaxData d WHERE d.bin = b.bin) AS records, (SELECT MIN(d.cd) FROM MaxData d WHERE d.bin = b.bin) AS FirstData, (SELECT MAX(d.cd) FROM MaxData d WHERE d.bin = b.bin) AS LastData, b.PL_Data AS pl_data FROM Battery b LEFT OUTER JOIN Manufacturer m ON b.bm = m.Code
GO
