-- Electric.Storage.4.12.2: the per-user database (ApplicationData\Fenlenex). ElectricData copies this file
-- there when the user has none.

-- DataLookup.IsAgree reads Rows(0) by position: 0 LoginID, 2 the limit, 3 the count (Agreed), and
-- updates VersionInfo, Agreed and LoginDtTime. A new user starts with a count of 0.
CREATE TABLE AGREECONFIGURABLE (
    LoginID INTEGER PRIMARY KEY,
    VersionInfo TEXT,
    AgreeLimit INTEGER NOT NULL,
    Agreed INTEGER NOT NULL,
    LoginDtTime TEXT
);
INSERT INTO AGREECONFIGURABLE (LoginID, VersionInfo, AgreeLimit, Agreed, LoginDtTime) VALUES (1, '', 5, 0, '');

-- Sized candidates of the last run (StoreIt / RodStore), one record per match number; Record holds every
-- field of SelectedEl (ElTemp) or SelectedRod (RodTemp), written and read back by ElectricData.
CREATE TABLE ElTemp (
    MatchNo INTEGER NOT NULL,
    Record TEXT NOT NULL
);
CREATE TABLE RodTemp (
    MatchNo INTEGER NOT NULL,
    Record TEXT NOT NULL
);
-- The last match number of each run (UpdateTempStorage / UpdateRodTempStorage), -1 before any.
CREATE TABLE TempTotals (
    Style TEXT PRIMARY KEY,
    Total INTEGER NOT NULL
);
INSERT INTO TempTotals (Style, Total) VALUES ('Rodless', -1);
INSERT INTO TempTotals (Style, Total) VALUES ('Rod', -1);
