CREATE VIEW BatterySummary AS SELECT b.bin, b.bsn, b.bmn, b.bv, b.bah, b.bm, b.bsed, b.tagname, b.longname, m.Manufacturer, (SELECT COUNT(*) FROM MaxData d WHERE d.bin = b.bin) AS records, (SELECT MIN(d.cd) FROM MaxData d WHERE d.bin = b.bin) AS FirstData, (SELECT MAX(d.cd) FROM MaxData d WHERE d.bin = b.bin) AS LastData, b.PL_Data AS pl_data FROM Battery b LEFT OUTER JOIN Manufacturer m ON b.bm = m.Code
GO
CREATE VIEW ChargerSummary AS SELECT c.cid, c.cfv, c.cmn, c.tagname, c.longname, cm.Model, (SELECT COUNT(*) FROM MaxData d WHERE d.cid = c.cid) AS records, (SELECT MIN(d.cd) FROM MaxData d WHERE d.cid = c.cid) AS FirstData, (SELECT MAX(d.cd) FROM MaxData d WHERE d.cid = c.cid) AS LastData FROM Charger c LEFT OUTER JOIN ChargerModel cm ON c.cmn = cm.cmn
GO
CREATE VIEW vwDailyMaxMin AS SELECT bin, appday, MIN(pcv) AS MinPCV, MAX(pcv) AS maxPCV, MIN(ecv) AS MinECV, MAX(ecv) AS MaxECV, MIN(btb) AS MinBTB, MAX(btb) AS MaxBTB, MIN(bte) AS MinBTE, MAX(bte) AS MaxBTE, MIN(tct) AS MinTCT, MAX(tct) AS MaxTCT, MIN(bvmax) AS MinBVMAX, MAX(bvmax) AS MaxBVMAX, MIN(bvmin) AS MinBVMIN, MAX(bvmin) AS MaxBVMIN, MIN(btmin) AS MinBTMIN, MAX(btmin) AS MaxBTMIN, MIN(btmax) AS MinBTMAX, MAX(btmax) AS MaxBTMAX, MIN(bsc) AS MinBSC, MAX(bsc) AS MaxBSC, MIN(esc) AS MinESC, MAX(esc) AS MaxESC, MIN(mca) AS MinMCA, MAX(mca) AS MaxMCA, MIN(ahr) AS MinAHR, MAX(ahr) AS MaxAHR, COUNT(*) AS PlugIns, SUM(ahr) AS AHRs FROM MaxData WHERE rectype = 'C' GROUP BY bin, appday
GO
CREATE VIEW DailyChargeSummary AS SELECT bin, appday AS appDay, SUM(ahr) AS AHR, SUM(tct) AS DailyChargeTime, 'Charge' AS Type FROM MaxData WHERE rectype = 'C' GROUP BY bin, appday
GO
CREATE VIEW DailyDischargeSummary AS SELECT bin, appday AS appDay, SUM(ahr) AS AHR, SUM(tct) AS DischargeTime, 'Discharge' AS Type FROM MaxData WHERE rectype = 'D' GROUP BY bin, appday
GO
CREATE VIEW DailyIdleSummary AS SELECT bin, appday AS appDay, SUM(tct) AS IdleTime, 'Idle' AS Type FROM MaxData WHERE rectype = 'I' GROUP BY bin, appday
GO
CREATE VIEW DisplayTrucks AS SELECT t.lookupgrp, t.reportlvl, t.InfoID, t.ScheduleID, t.pl_truckID AS Truck, t.bmn AS Model, t.trucksed AS [Entered Service], t.tagname AS Name, t.longname AS Description, s.ScheduleName AS Schedule, g.grpname AS [Group] FROM Truck t LEFT OUTER JOIN Schedule s ON t.ScheduleID = s.ScheduleID LEFT OUTER JOIN lookupgrp g ON t.lookupgrp = g.lookupgrp
GO
