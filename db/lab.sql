-- The lab database (SQLite): the tables that 001_App reads and writes, and the views that 002_Cyritia's DsGrafik fills from.
-- A test or a try makes a fresh database from this file; Guid and DateTime values are stored as text.

-- ===== 001_App: tables =====

-- (end of 001_App tables)
--
--
--
-- ===== 002_Cyritia: DsGrafik views =====

-- (end of 002_Cyritia views)
