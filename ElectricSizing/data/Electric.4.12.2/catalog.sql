-- Electric.4.12.2: the catalog the sizing reads through ElectricData, plus version, couplers and
-- the price-sheet date. Units: inches, lbf, lb-in (torque), in/s, in/s^2, lb-in^2 (inertia), lb, rpm.
-- One table per catalog array of ElectricStructures.vb, named as the array; columns are named as the
-- structure's fields, an array field Name(0..N) as Name0..NameN. The PRD rows are in prices.sql.

-- DataLookup.GetVersionInformation
CREATE TABLE VersionInformation (
    VersionInfo TEXT,
    ReleasedDate TEXT
);
INSERT INTO VersionInformation (VersionInfo, ReleasedDate)
    VALUES ('4.12.2', '07/16/2012');

-- ElectricData.GetPriceSheetData: the date (MM/YY) of the price list in PRD
CREATE TABLE PriceSheet (
    PriceSheetDate TEXT
);
INSERT INTO PriceSheet (PriceSheetDate)
    VALUES ('07/12');

-- rodless actuators (ActuatorData). Family is the name RodlessSizing puts in actuatorschosen; Metric names the metric
-- model (B(M)CS, B(M)3S, B(M)3SD, B(M)3W, B(M)3WD), or None where there is none;
-- Frames0..Frames10 hold the motor-type letters each NEMA frame accepts (rodless order: 17,23,34,56,33,35,44,45,20,41,11);
-- Friction0..2: friction lbf, its rise per lb, the weight where the rise starts (belts: above which it stays flat)
CREATE TABLE AD (
    Actuator TEXT,
    Family TEXT,
    Series INTEGER,
    Metric TEXT,
    FootMounts INTEGER,
    TubeSupports INTEGER,
    FloatMounts INTEGER,
    MountingPlates INTEGER,
    AuxCarrier INTEGER,
    ProxSensor INTEGER,
    Reed INTEGER,
    Triac INTEGER,
    Hall INTEGER,
    LoadFactor REAL,
    Mx REAL,
    My_Renamed REAL,
    Mz REAL,
    Fz REAL,
    Fy REAL,
    LengthCarrier REAL,
    WtPerInch REAL,
    BaseWeight REAL,
    CarrierWeight REAL,
    Ix REAL,
    CrossArea REAL,
    AuxCarrierDistance REAL,
    DeadLength REAL,
    Friction0 REAL,
    Friction1 REAL,
    Friction2 REAL,
    Preload REAL,
    MaxStroke REAL,
    TNuts REAL,
    AuxCarrierMultiplier REAL,
    Frames0 TEXT,
    Frames1 TEXT,
    Frames2 TEXT,
    Frames3 TEXT,
    Frames4 TEXT,
    Frames5 TEXT,
    Frames6 TEXT,
    Frames7 TEXT,
    Frames8 TEXT,
    Frames9 TEXT,
    Frames10 TEXT,
    Frames11 TEXT,
    Movement TEXT,
    SecMaxStroke REAL,
    AuxCarrierFz REAL,
    AuxCarrierFy REAL,
    AuxCarrierYInt REAL
);
INSERT INTO AD (Actuator, Family, Series, Metric, FootMounts, TubeSupports, FloatMounts, MountingPlates, AuxCarrier, ProxSensor, Reed, Triac, Hall, LoadFactor, Mx, My_Renamed, Mz, Fz, Fy, LengthCarrier, WtPerInch, BaseWeight, CarrierWeight, Ix, CrossArea, AuxCarrierDistance, DeadLength, Friction0, Friction1, Friction2, Preload, MaxStroke, TNuts, AuxCarrierMultiplier, Frames0, Frames1, Frames2, Frames3, Frames4, Frames5, Frames6, Frames7, Frames8, Frames9, Frames10, Frames11, Movement, SecMaxStroke, AuxCarrierFz, AuxCarrierFy, AuxCarrierYInt)
    VALUES ('BCS10', 'BCS', 10, 'BMCS10', 1, 1, 1, 1, 1, 1, 1, 1, 1, 1.0, 60.0, 120.0, 120.0, 150.0, 100.0, 4.0, 0.35, 2.5, 1.2, 0.06, 0.9, 6.0, 5.0, 3.0, 0.05, 20.0, 0.0, 48.0, 0.0, 1.0, 'BSA', 'BSAM', '', '', '', '', '', '', '', '', '', '', 'Screw', 36.0, 150.0, 100.0, 0.0);
INSERT INTO AD (Actuator, Family, Series, Metric, FootMounts, TubeSupports, FloatMounts, MountingPlates, AuxCarrier, ProxSensor, Reed, Triac, Hall, LoadFactor, Mx, My_Renamed, Mz, Fz, Fy, LengthCarrier, WtPerInch, BaseWeight, CarrierWeight, Ix, CrossArea, AuxCarrierDistance, DeadLength, Friction0, Friction1, Friction2, Preload, MaxStroke, TNuts, AuxCarrierMultiplier, Frames0, Frames1, Frames2, Frames3, Frames4, Frames5, Frames6, Frames7, Frames8, Frames9, Frames10, Frames11, Movement, SecMaxStroke, AuxCarrierFz, AuxCarrierFy, AuxCarrierYInt)
    VALUES ('BCS15', 'BCS', 15, 'BMCS15', 1, 1, 1, 1, 1, 1, 1, 1, 1, 1.0, 180.0, 360.0, 360.0, 400.0, 280.0, 6.0, 0.6, 5.0, 2.5, 0.25, 1.6, 8.0, 7.0, 5.0, 0.05, 20.0, 0.0, 72.0, 0.0, 1.0, '', 'BSAM', 'BS', '', '', '', '', '', '', '', '', '', 'Screw', 60.0, 400.0, 280.0, 0.0);
INSERT INTO AD (Actuator, Family, Series, Metric, FootMounts, TubeSupports, FloatMounts, MountingPlates, AuxCarrier, ProxSensor, Reed, Triac, Hall, LoadFactor, Mx, My_Renamed, Mz, Fz, Fy, LengthCarrier, WtPerInch, BaseWeight, CarrierWeight, Ix, CrossArea, AuxCarrierDistance, DeadLength, Friction0, Friction1, Friction2, Preload, MaxStroke, TNuts, AuxCarrierMultiplier, Frames0, Frames1, Frames2, Frames3, Frames4, Frames5, Frames6, Frames7, Frames8, Frames9, Frames10, Frames11, Movement, SecMaxStroke, AuxCarrierFz, AuxCarrierFy, AuxCarrierYInt)
    VALUES ('BCW15', 'BCW', 15, 'None', 1, 1, 1, 1, 1, 1, 1, 1, 1, 1.0, 180.0, 360.0, 360.0, 400.0, 280.0, 6.0, 0.6, 5.0, 2.5, 0.25, 1.6, 8.0, 7.0, 6.0, 0.05, 40.0, 0.0, 144.0, 0.0, 1.0, '', 'BS', 'BS', '', '', '', '', '', '', '', '', '', 'Belt', 132.0, 400.0, 280.0, 0.0);
INSERT INTO AD (Actuator, Family, Series, Metric, FootMounts, TubeSupports, FloatMounts, MountingPlates, AuxCarrier, ProxSensor, Reed, Triac, Hall, LoadFactor, Mx, My_Renamed, Mz, Fz, Fy, LengthCarrier, WtPerInch, BaseWeight, CarrierWeight, Ix, CrossArea, AuxCarrierDistance, DeadLength, Friction0, Friction1, Friction2, Preload, MaxStroke, TNuts, AuxCarrierMultiplier, Frames0, Frames1, Frames2, Frames3, Frames4, Frames5, Frames6, Frames7, Frames8, Frames9, Frames10, Frames11, Movement, SecMaxStroke, AuxCarrierFz, AuxCarrierFy, AuxCarrierYInt)
    VALUES ('B3S10', 'B3S', 10, 'BM3S10', 1, 1, 1, 1, 1, 1, 1, 1, 1, 1.0, 60.0, 120.0, 120.0, 150.0, 100.0, 4.0, 0.35, 2.5, 1.2, 0.06, 0.9, 6.0, 5.0, 3.0, 0.05, 20.0, 0.0, 48.0, 0.0, 1.0, 'BSA', 'BSAM', '', '', '', '', '', '', '', '', '', '', 'Screw', 36.0, 150.0, 100.0, 0.0);
INSERT INTO AD (Actuator, Family, Series, Metric, FootMounts, TubeSupports, FloatMounts, MountingPlates, AuxCarrier, ProxSensor, Reed, Triac, Hall, LoadFactor, Mx, My_Renamed, Mz, Fz, Fy, LengthCarrier, WtPerInch, BaseWeight, CarrierWeight, Ix, CrossArea, AuxCarrierDistance, DeadLength, Friction0, Friction1, Friction2, Preload, MaxStroke, TNuts, AuxCarrierMultiplier, Frames0, Frames1, Frames2, Frames3, Frames4, Frames5, Frames6, Frames7, Frames8, Frames9, Frames10, Frames11, Movement, SecMaxStroke, AuxCarrierFz, AuxCarrierFy, AuxCarrierYInt)
    VALUES ('B3S15', 'B3S', 15, 'BM3S15', 1, 1, 1, 1, 1, 1, 1, 1, 1, 1.0, 180.0, 360.0, 360.0, 400.0, 280.0, 6.0, 0.6, 5.0, 2.5, 0.25, 1.6, 8.0, 7.0, 5.0, 0.05, 20.0, 0.0, 72.0, 0.0, 1.0, '', 'BSAM', 'BS', '', '', '', '', '', '', '', '', '', 'Screw', 60.0, 400.0, 280.0, 0.0);
INSERT INTO AD (Actuator, Family, Series, Metric, FootMounts, TubeSupports, FloatMounts, MountingPlates, AuxCarrier, ProxSensor, Reed, Triac, Hall, LoadFactor, Mx, My_Renamed, Mz, Fz, Fy, LengthCarrier, WtPerInch, BaseWeight, CarrierWeight, Ix, CrossArea, AuxCarrierDistance, DeadLength, Friction0, Friction1, Friction2, Preload, MaxStroke, TNuts, AuxCarrierMultiplier, Frames0, Frames1, Frames2, Frames3, Frames4, Frames5, Frames6, Frames7, Frames8, Frames9, Frames10, Frames11, Movement, SecMaxStroke, AuxCarrierFz, AuxCarrierFy, AuxCarrierYInt)
    VALUES ('B3W15', 'B3W', 15, 'BM3W15', 1, 1, 1, 1, 1, 1, 1, 1, 1, 1.0, 180.0, 360.0, 360.0, 400.0, 280.0, 6.0, 0.6, 5.0, 2.5, 0.25, 1.6, 8.0, 7.0, 6.0, 0.05, 40.0, 0.0, 144.0, 0.0, 1.0, '', 'BS', 'BS', '', '', '', '', '', '', '', '', '', 'Belt', 132.0, 400.0, 280.0, 0.0);
INSERT INTO AD (Actuator, Family, Series, Metric, FootMounts, TubeSupports, FloatMounts, MountingPlates, AuxCarrier, ProxSensor, Reed, Triac, Hall, LoadFactor, Mx, My_Renamed, Mz, Fz, Fy, LengthCarrier, WtPerInch, BaseWeight, CarrierWeight, Ix, CrossArea, AuxCarrierDistance, DeadLength, Friction0, Friction1, Friction2, Preload, MaxStroke, TNuts, AuxCarrierMultiplier, Frames0, Frames1, Frames2, Frames3, Frames4, Frames5, Frames6, Frames7, Frames8, Frames9, Frames10, Frames11, Movement, SecMaxStroke, AuxCarrierFz, AuxCarrierFy, AuxCarrierYInt)
    VALUES ('B3SD15', 'B3SD', 15, 'BM3SD15', 1, 1, 1, 1, 1, 1, 1, 1, 1, 1.0, 180.0, 360.0, 360.0, 400.0, 280.0, 6.0, 0.6, 5.0, 2.5, 0.25, 1.6, 10.0, 7.0, 5.0, 0.05, 20.0, 0.0, 66.0, 0.0, 1.0, '', 'BSAM', 'BS', '', '', '', '', '', '', '', '', '', 'Screw', 54.0, 400.0, 280.0, 0.0);
INSERT INTO AD (Actuator, Family, Series, Metric, FootMounts, TubeSupports, FloatMounts, MountingPlates, AuxCarrier, ProxSensor, Reed, Triac, Hall, LoadFactor, Mx, My_Renamed, Mz, Fz, Fy, LengthCarrier, WtPerInch, BaseWeight, CarrierWeight, Ix, CrossArea, AuxCarrierDistance, DeadLength, Friction0, Friction1, Friction2, Preload, MaxStroke, TNuts, AuxCarrierMultiplier, Frames0, Frames1, Frames2, Frames3, Frames4, Frames5, Frames6, Frames7, Frames8, Frames9, Frames10, Frames11, Movement, SecMaxStroke, AuxCarrierFz, AuxCarrierFy, AuxCarrierYInt)
    VALUES ('B3SD20', 'B3SD', 20, 'BM3SD20', 1, 1, 1, 1, 1, 1, 1, 1, 1, 1.0, 450.0, 900.0, 900.0, 900.0, 650.0, 8.0, 1.1, 9.0, 4.5, 0.8, 2.8, 12.0, 9.0, 8.0, 0.05, 20.0, 0.0, 96.0, 0.0, 1.0, '', 'BSAM', 'BS', '', '', '', '', '', '', '', '', '', 'Screw', 84.0, 900.0, 650.0, 0.0);
INSERT INTO AD (Actuator, Family, Series, Metric, FootMounts, TubeSupports, FloatMounts, MountingPlates, AuxCarrier, ProxSensor, Reed, Triac, Hall, LoadFactor, Mx, My_Renamed, Mz, Fz, Fy, LengthCarrier, WtPerInch, BaseWeight, CarrierWeight, Ix, CrossArea, AuxCarrierDistance, DeadLength, Friction0, Friction1, Friction2, Preload, MaxStroke, TNuts, AuxCarrierMultiplier, Frames0, Frames1, Frames2, Frames3, Frames4, Frames5, Frames6, Frames7, Frames8, Frames9, Frames10, Frames11, Movement, SecMaxStroke, AuxCarrierFz, AuxCarrierFy, AuxCarrierYInt)
    VALUES ('B3WD15', 'B3WD', 15, 'BM3WD15', 1, 1, 1, 1, 1, 1, 1, 1, 1, 1.0, 180.0, 360.0, 360.0, 400.0, 280.0, 6.0, 0.6, 5.0, 2.5, 0.25, 1.6, 10.0, 7.0, 6.0, 0.05, 40.0, 0.0, 138.0, 0.0, 1.0, '', 'BS', 'BS', '', '', '', '', '', '', '', '', '', 'Belt', 126.0, 400.0, 280.0, 0.0);
INSERT INTO AD (Actuator, Family, Series, Metric, FootMounts, TubeSupports, FloatMounts, MountingPlates, AuxCarrier, ProxSensor, Reed, Triac, Hall, LoadFactor, Mx, My_Renamed, Mz, Fz, Fy, LengthCarrier, WtPerInch, BaseWeight, CarrierWeight, Ix, CrossArea, AuxCarrierDistance, DeadLength, Friction0, Friction1, Friction2, Preload, MaxStroke, TNuts, AuxCarrierMultiplier, Frames0, Frames1, Frames2, Frames3, Frames4, Frames5, Frames6, Frames7, Frames8, Frames9, Frames10, Frames11, Movement, SecMaxStroke, AuxCarrierFz, AuxCarrierFy, AuxCarrierYInt)
    VALUES ('SLS10', 'SLS', 10, 'None', 1, 1, 1, 1, 1, 1, 1, 1, 1, 1.0, 60.0, 120.0, 120.0, 150.0, 100.0, 4.0, 0.35, 2.5, 1.2, 0.06, 0.9, 6.0, 5.0, 3.0, 0.05, 20.0, 0.0, 36.0, 0.0, 1.0, 'BSA', 'BSAM', '', '', '', '', '', '', '', '', '', '', 'Screw', 24.0, 150.0, 100.0, 0.0);
INSERT INTO AD (Actuator, Family, Series, Metric, FootMounts, TubeSupports, FloatMounts, MountingPlates, AuxCarrier, ProxSensor, Reed, Triac, Hall, LoadFactor, Mx, My_Renamed, Mz, Fz, Fy, LengthCarrier, WtPerInch, BaseWeight, CarrierWeight, Ix, CrossArea, AuxCarrierDistance, DeadLength, Friction0, Friction1, Friction2, Preload, MaxStroke, TNuts, AuxCarrierMultiplier, Frames0, Frames1, Frames2, Frames3, Frames4, Frames5, Frames6, Frames7, Frames8, Frames9, Frames10, Frames11, Movement, SecMaxStroke, AuxCarrierFz, AuxCarrierFy, AuxCarrierYInt)
    VALUES ('SLS15', 'SLS', 15, 'None', 1, 1, 1, 1, 1, 1, 1, 1, 1, 1.0, 180.0, 360.0, 360.0, 400.0, 280.0, 6.0, 0.6, 5.0, 2.5, 0.25, 1.6, 8.0, 7.0, 5.0, 0.05, 20.0, 0.0, 60.0, 0.0, 1.0, '', 'BSAM', 'BS', '', '', '', '', '', '', '', '', '', 'Screw', 48.0, 400.0, 280.0, 0.0);
INSERT INTO AD (Actuator, Family, Series, Metric, FootMounts, TubeSupports, FloatMounts, MountingPlates, AuxCarrier, ProxSensor, Reed, Triac, Hall, LoadFactor, Mx, My_Renamed, Mz, Fz, Fy, LengthCarrier, WtPerInch, BaseWeight, CarrierWeight, Ix, CrossArea, AuxCarrierDistance, DeadLength, Friction0, Friction1, Friction2, Preload, MaxStroke, TNuts, AuxCarrierMultiplier, Frames0, Frames1, Frames2, Frames3, Frames4, Frames5, Frames6, Frames7, Frames8, Frames9, Frames10, Frames11, Movement, SecMaxStroke, AuxCarrierFz, AuxCarrierFy, AuxCarrierYInt)
    VALUES ('SLW15', 'SLW', 15, 'None', 1, 1, 1, 1, 1, 1, 1, 1, 1, 1.0, 180.0, 360.0, 360.0, 400.0, 280.0, 6.0, 0.6, 5.0, 2.5, 0.25, 1.6, 8.0, 7.0, 6.0, 0.05, 40.0, 0.0, 120.0, 0.0, 1.0, '', 'BS', 'BS', '', '', '', '', '', '', '', '', '', 'Belt', 108.0, 400.0, 280.0, 0.0);
INSERT INTO AD (Actuator, Family, Series, Metric, FootMounts, TubeSupports, FloatMounts, MountingPlates, AuxCarrier, ProxSensor, Reed, Triac, Hall, LoadFactor, Mx, My_Renamed, Mz, Fz, Fy, LengthCarrier, WtPerInch, BaseWeight, CarrierWeight, Ix, CrossArea, AuxCarrierDistance, DeadLength, Friction0, Friction1, Friction2, Preload, MaxStroke, TNuts, AuxCarrierMultiplier, Frames0, Frames1, Frames2, Frames3, Frames4, Frames5, Frames6, Frames7, Frames8, Frames9, Frames10, Frames11, Movement, SecMaxStroke, AuxCarrierFz, AuxCarrierFy, AuxCarrierYInt)
    VALUES ('TKS25', 'TKS', 25, 'None', 1, 1, 1, 1, 1, 1, 1, 1, 1, 1.0, 180.0, 360.0, 360.0, 400.0, 280.0, 6.0, 0.6, 5.0, 2.5, 0.25, 1.6, 8.0, 7.0, 5.0, 0.05, 20.0, 0.0, 60.0, 0.0, 1.0, '', 'BSAM', 'BS', '', '', '', '', '', '', '', '', '', 'Screw', 48.0, 400.0, 280.0, 0.0);
INSERT INTO AD (Actuator, Family, Series, Metric, FootMounts, TubeSupports, FloatMounts, MountingPlates, AuxCarrier, ProxSensor, Reed, Triac, Hall, LoadFactor, Mx, My_Renamed, Mz, Fz, Fy, LengthCarrier, WtPerInch, BaseWeight, CarrierWeight, Ix, CrossArea, AuxCarrierDistance, DeadLength, Friction0, Friction1, Friction2, Preload, MaxStroke, TNuts, AuxCarrierMultiplier, Frames0, Frames1, Frames2, Frames3, Frames4, Frames5, Frames6, Frames7, Frames8, Frames9, Frames10, Frames11, Movement, SecMaxStroke, AuxCarrierFz, AuxCarrierFy, AuxCarrierYInt)
    VALUES ('TKS50', 'TKS', 50, 'None', 1, 1, 1, 1, 1, 1, 1, 1, 1, 1.0, 450.0, 900.0, 900.0, 900.0, 650.0, 8.0, 1.1, 9.0, 4.5, 0.8, 2.8, 10.0, 9.0, 8.0, 0.05, 20.0, 0.0, 96.0, 0.0, 1.0, '', 'BSAM', 'BS', '', '', '', '', '', '', '', '', '', 'Screw', 84.0, 900.0, 650.0, 0.0);
INSERT INTO AD (Actuator, Family, Series, Metric, FootMounts, TubeSupports, FloatMounts, MountingPlates, AuxCarrier, ProxSensor, Reed, Triac, Hall, LoadFactor, Mx, My_Renamed, Mz, Fz, Fy, LengthCarrier, WtPerInch, BaseWeight, CarrierWeight, Ix, CrossArea, AuxCarrierDistance, DeadLength, Friction0, Friction1, Friction2, Preload, MaxStroke, TNuts, AuxCarrierMultiplier, Frames0, Frames1, Frames2, Frames3, Frames4, Frames5, Frames6, Frames7, Frames8, Frames9, Frames10, Frames11, Movement, SecMaxStroke, AuxCarrierFz, AuxCarrierFy, AuxCarrierYInt)
    VALUES ('TKB25', 'TKB', 25, 'None', 1, 1, 1, 1, 1, 1, 1, 1, 1, 1.0, 180.0, 360.0, 360.0, 400.0, 280.0, 6.0, 0.6, 5.0, 2.5, 0.25, 1.6, 8.0, 7.0, 6.0, 0.05, 40.0, 0.0, 144.0, 0.0, 1.0, '', 'BS', 'BS', '', '', '', '', '', '', '', '', '', 'Belt', 132.0, 400.0, 280.0, 0.0);
INSERT INTO AD (Actuator, Family, Series, Metric, FootMounts, TubeSupports, FloatMounts, MountingPlates, AuxCarrier, ProxSensor, Reed, Triac, Hall, LoadFactor, Mx, My_Renamed, Mz, Fz, Fy, LengthCarrier, WtPerInch, BaseWeight, CarrierWeight, Ix, CrossArea, AuxCarrierDistance, DeadLength, Friction0, Friction1, Friction2, Preload, MaxStroke, TNuts, AuxCarrierMultiplier, Frames0, Frames1, Frames2, Frames3, Frames4, Frames5, Frames6, Frames7, Frames8, Frames9, Frames10, Frames11, Movement, SecMaxStroke, AuxCarrierFz, AuxCarrierFy, AuxCarrierYInt)
    VALUES ('MXE25P', 'MXEP', 25, 'None', 1, 1, 1, 1, 1, 1, 1, 1, 1, 1.0, 180.0, 360.0, 360.0, 400.0, 280.0, 6.0, 0.6, 5.0, 2.5, 0.25, 1.6, 8.0, 7.0, 5.0, 0.05, 20.0, 0.0, 60.0, 0.0, 1.0, '', 'BSAM', 'BS', '', '', '', '', '', '', '', '', '', 'Screw', 48.0, 400.0, 280.0, 0.0);
INSERT INTO AD (Actuator, Family, Series, Metric, FootMounts, TubeSupports, FloatMounts, MountingPlates, AuxCarrier, ProxSensor, Reed, Triac, Hall, LoadFactor, Mx, My_Renamed, Mz, Fz, Fy, LengthCarrier, WtPerInch, BaseWeight, CarrierWeight, Ix, CrossArea, AuxCarrierDistance, DeadLength, Friction0, Friction1, Friction2, Preload, MaxStroke, TNuts, AuxCarrierMultiplier, Frames0, Frames1, Frames2, Frames3, Frames4, Frames5, Frames6, Frames7, Frames8, Frames9, Frames10, Frames11, Movement, SecMaxStroke, AuxCarrierFz, AuxCarrierFy, AuxCarrierYInt)
    VALUES ('MXE32P', 'MXEP', 32, 'None', 1, 1, 1, 1, 1, 1, 1, 1, 1, 1.0, 450.0, 900.0, 900.0, 900.0, 650.0, 8.0, 1.1, 9.0, 4.5, 0.8, 2.8, 10.0, 9.0, 8.0, 0.05, 20.0, 0.0, 96.0, 0.0, 1.0, '', 'BSAM', 'BS', '', '', '', '', '', '', '', '', '', 'Screw', 84.0, 900.0, 650.0, 0.0);
INSERT INTO AD (Actuator, Family, Series, Metric, FootMounts, TubeSupports, FloatMounts, MountingPlates, AuxCarrier, ProxSensor, Reed, Triac, Hall, LoadFactor, Mx, My_Renamed, Mz, Fz, Fy, LengthCarrier, WtPerInch, BaseWeight, CarrierWeight, Ix, CrossArea, AuxCarrierDistance, DeadLength, Friction0, Friction1, Friction2, Preload, MaxStroke, TNuts, AuxCarrierMultiplier, Frames0, Frames1, Frames2, Frames3, Frames4, Frames5, Frames6, Frames7, Frames8, Frames9, Frames10, Frames11, Movement, SecMaxStroke, AuxCarrierFz, AuxCarrierFy, AuxCarrierYInt)
    VALUES ('MXB25P', 'MXBP', 25, 'None', 1, 1, 1, 1, 1, 1, 1, 1, 1, 1.0, 180.0, 360.0, 360.0, 400.0, 280.0, 6.0, 0.6, 5.0, 2.5, 0.25, 1.6, 8.0, 7.0, 6.0, 0.05, 40.0, 0.0, 144.0, 0.0, 1.0, '', 'BS', 'BS', '', '', '', '', '', '', '', '', '', 'Belt', 132.0, 400.0, 280.0, 0.0);
INSERT INTO AD (Actuator, Family, Series, Metric, FootMounts, TubeSupports, FloatMounts, MountingPlates, AuxCarrier, ProxSensor, Reed, Triac, Hall, LoadFactor, Mx, My_Renamed, Mz, Fz, Fy, LengthCarrier, WtPerInch, BaseWeight, CarrierWeight, Ix, CrossArea, AuxCarrierDistance, DeadLength, Friction0, Friction1, Friction2, Preload, MaxStroke, TNuts, AuxCarrierMultiplier, Frames0, Frames1, Frames2, Frames3, Frames4, Frames5, Frames6, Frames7, Frames8, Frames9, Frames10, Frames11, Movement, SecMaxStroke, AuxCarrierFz, AuxCarrierFy, AuxCarrierYInt)
    VALUES ('MXE25S', 'MXES', 25, 'None', 1, 1, 1, 1, 1, 1, 1, 1, 1, 1.0, 180.0, 360.0, 360.0, 400.0, 280.0, 6.0, 0.6, 5.0, 2.5, 0.25, 1.6, 8.0, 7.0, 5.0, 0.05, 20.0, 0.0, 60.0, 0.0, 1.0, '', 'BSAM', 'BS', '', '', '', '', '', '', '', '', '', 'Screw', 48.0, 400.0, 280.0, 0.0);
INSERT INTO AD (Actuator, Family, Series, Metric, FootMounts, TubeSupports, FloatMounts, MountingPlates, AuxCarrier, ProxSensor, Reed, Triac, Hall, LoadFactor, Mx, My_Renamed, Mz, Fz, Fy, LengthCarrier, WtPerInch, BaseWeight, CarrierWeight, Ix, CrossArea, AuxCarrierDistance, DeadLength, Friction0, Friction1, Friction2, Preload, MaxStroke, TNuts, AuxCarrierMultiplier, Frames0, Frames1, Frames2, Frames3, Frames4, Frames5, Frames6, Frames7, Frames8, Frames9, Frames10, Frames11, Movement, SecMaxStroke, AuxCarrierFz, AuxCarrierFy, AuxCarrierYInt)
    VALUES ('MXE32S', 'MXES', 32, 'None', 1, 1, 1, 1, 1, 1, 1, 1, 1, 1.0, 450.0, 900.0, 900.0, 900.0, 650.0, 8.0, 1.1, 9.0, 4.5, 0.8, 2.8, 10.0, 9.0, 8.0, 0.05, 20.0, 0.0, 96.0, 0.0, 1.0, '', 'BSAM', 'BS', '', '', '', '', '', '', '', '', '', 'Screw', 84.0, 900.0, 650.0, 0.0);
INSERT INTO AD (Actuator, Family, Series, Metric, FootMounts, TubeSupports, FloatMounts, MountingPlates, AuxCarrier, ProxSensor, Reed, Triac, Hall, LoadFactor, Mx, My_Renamed, Mz, Fz, Fy, LengthCarrier, WtPerInch, BaseWeight, CarrierWeight, Ix, CrossArea, AuxCarrierDistance, DeadLength, Friction0, Friction1, Friction2, Preload, MaxStroke, TNuts, AuxCarrierMultiplier, Frames0, Frames1, Frames2, Frames3, Frames4, Frames5, Frames6, Frames7, Frames8, Frames9, Frames10, Frames11, Movement, SecMaxStroke, AuxCarrierFz, AuxCarrierFy, AuxCarrierYInt)
    VALUES ('MXB25U', 'MXBU', 25, 'None', 1, 1, 1, 1, 1, 1, 1, 1, 1, 1.0, 180.0, 360.0, 360.0, 400.0, 280.0, 6.0, 0.6, 5.0, 2.5, 0.25, 1.6, 8.0, 7.0, 6.0, 0.05, 40.0, 0.0, 144.0, 0.0, 1.0, '', 'BS', 'BS', '', '', '', '', '', '', '', '', '', 'Belt', 132.0, 400.0, 280.0, 0.0);
INSERT INTO AD (Actuator, Family, Series, Metric, FootMounts, TubeSupports, FloatMounts, MountingPlates, AuxCarrier, ProxSensor, Reed, Triac, Hall, LoadFactor, Mx, My_Renamed, Mz, Fz, Fy, LengthCarrier, WtPerInch, BaseWeight, CarrierWeight, Ix, CrossArea, AuxCarrierDistance, DeadLength, Friction0, Friction1, Friction2, Preload, MaxStroke, TNuts, AuxCarrierMultiplier, Frames0, Frames1, Frames2, Frames3, Frames4, Frames5, Frames6, Frames7, Frames8, Frames9, Frames10, Frames11, Movement, SecMaxStroke, AuxCarrierFz, AuxCarrierFy, AuxCarrierYInt)
    VALUES ('MXB32U', 'MXBU', 32, 'None', 1, 1, 1, 1, 1, 1, 1, 1, 1, 1.0, 450.0, 900.0, 900.0, 900.0, 650.0, 8.0, 1.1, 9.0, 4.5, 0.8, 2.8, 10.0, 9.0, 9.0, 0.05, 40.0, 0.0, 192.0, 0.0, 1.0, '', 'BS', 'BS', '', '', '', '', '', '', '', '', '', 'Belt', 180.0, 900.0, 650.0, 0.0);

-- rod actuators (RodData). Frame0..Frame10 by NEMA in the rod order (17,23,34,56,33,22,44,55,20,41,11);
-- ThrustRod0/1: thrust-rod weight lb and lb per inch of stroke; Friction: rod-bearing friction coefficient; SideLoad lbf
-- FootMount..AlignCouple: mounts RodMount offers; 0 none, 1 only without an RP reduction, 2 only with one, 3 with any
CREATE TABLE RAD (
    Actuator TEXT,
    Family TEXT,
    Series INTEGER,
    Metric TEXT,
    FootMount INTEGER,
    MountingPlates INTEGER,
    FrontFlange INTEGER,
    BackFlange INTEGER,
    Trunnion INTEGER,
    FrontTrunnion INTEGER,
    SideMount INTEGER,
    EyeMount INTEGER,
    ClevisMount INTEGER,
    ExtThread INTEGER,
    Spherical INTEGER,
    ClevisEnd INTEGER,
    AlignCouple INTEGER,
    GearHeads INTEGER,
    LoadFactor REAL,
    WgtperIn REAL,
    BaseWgt REAL,
    Ix REAL,
    MaxStroke REAL,
    DLLMIAcme REAL,
    DLLMIBall REAL,
    DLRPAcme REAL,
    DLRPBall REAL,
    Frame0 TEXT,
    Frame1 TEXT,
    Frame2 TEXT,
    Frame3 TEXT,
    Frame4 TEXT,
    Frame5 TEXT,
    Frame6 TEXT,
    Frame7 TEXT,
    Frame8 TEXT,
    Frame9 TEXT,
    Frame10 TEXT,
    Frame11 TEXT,
    RodExt INTEGER,
    PlateThick REAL,
    PlateHeight REAL,
    PlateWidth REAL,
    DLBearing REAL,
    StopCollars INTEGER,
    RodSpacing REAL,
    BearingSpacing REAL,
    DLRod REAL,
    Friction REAL,
    SideLoad REAL,
    ThrustRod0 REAL,
    ThrustRod1 REAL,
    MinStroke REAL,
    WeightAdderBrake REAL,
    WeightAdderFeedback REAL
);
INSERT INTO RAD (Actuator, Family, Series, Metric, FootMount, MountingPlates, FrontFlange, BackFlange, Trunnion, FrontTrunnion, SideMount, EyeMount, ClevisMount, ExtThread, Spherical, ClevisEnd, AlignCouple, GearHeads, LoadFactor, WgtperIn, BaseWgt, Ix, MaxStroke, DLLMIAcme, DLLMIBall, DLRPAcme, DLRPBall, Frame0, Frame1, Frame2, Frame3, Frame4, Frame5, Frame6, Frame7, Frame8, Frame9, Frame10, Frame11, RodExt, PlateThick, PlateHeight, PlateWidth, DLBearing, StopCollars, RodSpacing, BearingSpacing, DLRod, Friction, SideLoad, ThrustRod0, ThrustRod1, MinStroke, WeightAdderBrake, WeightAdderFeedback)
    VALUES ('ICR20', 'ICR', 20, 'None', 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 0, 1.0, 0.156, 2.6, 0.0439, 12.0, 3.25, 3.9, 2.6, 3.25, '', 'CM', '', '', '', '', '', '', '', '', '', '', 1, 0.488, 3.25, 3.9, 1.3, 1, 2.6, 3.25, 1.95, 0.1, 67.6, 0.39, 0.052, 1.0, 0.65, 0.3);
INSERT INTO RAD (Actuator, Family, Series, Metric, FootMount, MountingPlates, FrontFlange, BackFlange, Trunnion, FrontTrunnion, SideMount, EyeMount, ClevisMount, ExtThread, Spherical, ClevisEnd, AlignCouple, GearHeads, LoadFactor, WgtperIn, BaseWgt, Ix, MaxStroke, DLLMIAcme, DLLMIBall, DLRPAcme, DLRPBall, Frame0, Frame1, Frame2, Frame3, Frame4, Frame5, Frame6, Frame7, Frame8, Frame9, Frame10, Frame11, RodExt, PlateThick, PlateHeight, PlateWidth, DLBearing, StopCollars, RodSpacing, BearingSpacing, DLRod, Friction, SideLoad, ThrustRod0, ThrustRod1, MinStroke, WeightAdderBrake, WeightAdderFeedback)
    VALUES ('RSA12', 'RSA', 12, 'None', 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 0, 1.0, 0.12, 2.0, 0.02, 4.0, 2.5, 3.0, 2.0, 2.5, 'BS', 'BS', '', '', '', '', '', '', '', '', '', '', 1, 0.375, 2.5, 3.0, 1.0, 1, 2.0, 2.5, 1.5, 0.1, 40.0, 0.3, 0.04, 1.0, 0.5, 0.3);
INSERT INTO RAD (Actuator, Family, Series, Metric, FootMount, MountingPlates, FrontFlange, BackFlange, Trunnion, FrontTrunnion, SideMount, EyeMount, ClevisMount, ExtThread, Spherical, ClevisEnd, AlignCouple, GearHeads, LoadFactor, WgtperIn, BaseWgt, Ix, MaxStroke, DLLMIAcme, DLLMIBall, DLRPAcme, DLRPBall, Frame0, Frame1, Frame2, Frame3, Frame4, Frame5, Frame6, Frame7, Frame8, Frame9, Frame10, Frame11, RodExt, PlateThick, PlateHeight, PlateWidth, DLBearing, StopCollars, RodSpacing, BearingSpacing, DLRod, Friction, SideLoad, ThrustRod0, ThrustRod1, MinStroke, WeightAdderBrake, WeightAdderFeedback)
    VALUES ('RSA24', 'RSA', 24, 'None', 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 1, 1.0, 0.192, 3.2, 0.0819, 24.0, 4.0, 4.8, 3.2, 4.0, '', 'BSA', 'BS', '', '', '', '', '', '', '', '', '', 1, 0.6, 4.0, 4.8, 1.6, 1, 3.2, 4.0, 2.4, 0.1, 102.4, 0.48, 0.064, 1.0, 0.8, 0.3);
INSERT INTO RAD (Actuator, Family, Series, Metric, FootMount, MountingPlates, FrontFlange, BackFlange, Trunnion, FrontTrunnion, SideMount, EyeMount, ClevisMount, ExtThread, Spherical, ClevisEnd, AlignCouple, GearHeads, LoadFactor, WgtperIn, BaseWgt, Ix, MaxStroke, DLLMIAcme, DLLMIBall, DLRPAcme, DLRPBall, Frame0, Frame1, Frame2, Frame3, Frame4, Frame5, Frame6, Frame7, Frame8, Frame9, Frame10, Frame11, RodExt, PlateThick, PlateHeight, PlateWidth, DLBearing, StopCollars, RodSpacing, BearingSpacing, DLRod, Friction, SideLoad, ThrustRod0, ThrustRod1, MinStroke, WeightAdderBrake, WeightAdderFeedback)
    VALUES ('GSA16', 'GSA', 16, 'None', 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 0, 1.0, 0.144, 2.4, 0.0346, 6.0, 3.0, 3.6, 2.4, 3.0, 'BS', 'BS', '', '', '', '', '', '', '', '', '', '', 1, 0.45, 3.0, 3.6, 1.2, 1, 2.4, 3.0, 1.8, 0.1, 57.6, 0.36, 0.048, 1.0, 0.6, 0.3);
INSERT INTO RAD (Actuator, Family, Series, Metric, FootMount, MountingPlates, FrontFlange, BackFlange, Trunnion, FrontTrunnion, SideMount, EyeMount, ClevisMount, ExtThread, Spherical, ClevisEnd, AlignCouple, GearHeads, LoadFactor, WgtperIn, BaseWgt, Ix, MaxStroke, DLLMIAcme, DLLMIBall, DLRPAcme, DLRPBall, Frame0, Frame1, Frame2, Frame3, Frame4, Frame5, Frame6, Frame7, Frame8, Frame9, Frame10, Frame11, RodExt, PlateThick, PlateHeight, PlateWidth, DLBearing, StopCollars, RodSpacing, BearingSpacing, DLRod, Friction, SideLoad, ThrustRod0, ThrustRod1, MinStroke, WeightAdderBrake, WeightAdderFeedback)
    VALUES ('GSA24', 'GSA', 24, 'None', 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 1, 1.0, 0.192, 3.2, 0.0819, 24.0, 4.0, 4.8, 3.2, 4.0, '', 'BSA', 'BS', '', '', '', '', '', '', '', '', '', 1, 0.6, 4.0, 4.8, 1.6, 1, 3.2, 4.0, 2.4, 0.1, 102.4, 0.48, 0.064, 1.0, 0.8, 0.3);
INSERT INTO RAD (Actuator, Family, Series, Metric, FootMount, MountingPlates, FrontFlange, BackFlange, Trunnion, FrontTrunnion, SideMount, EyeMount, ClevisMount, ExtThread, Spherical, ClevisEnd, AlignCouple, GearHeads, LoadFactor, WgtperIn, BaseWgt, Ix, MaxStroke, DLLMIAcme, DLLMIBall, DLRPAcme, DLRPBall, Frame0, Frame1, Frame2, Frame3, Frame4, Frame5, Frame6, Frame7, Frame8, Frame9, Frame10, Frame11, RodExt, PlateThick, PlateHeight, PlateWidth, DLBearing, StopCollars, RodSpacing, BearingSpacing, DLRod, Friction, SideLoad, ThrustRod0, ThrustRod1, MinStroke, WeightAdderBrake, WeightAdderFeedback)
    VALUES ('IMA33', 'IMA', 33, 'None', 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 0, 1.0, 0.168, 2.8, 0.0549, 18.0, 3.5, 4.2, 2.8, 3.5, '', 'I', '', '', '', '', '', '', '', '', '', '', 1, 0.525, 3.5, 4.2, 1.4, 1, 2.8, 3.5, 2.1, 0.1, 78.4, 0.42, 0.056, 1.0, 0.7, 0.3);
INSERT INTO RAD (Actuator, Family, Series, Metric, FootMount, MountingPlates, FrontFlange, BackFlange, Trunnion, FrontTrunnion, SideMount, EyeMount, ClevisMount, ExtThread, Spherical, ClevisEnd, AlignCouple, GearHeads, LoadFactor, WgtperIn, BaseWgt, Ix, MaxStroke, DLLMIAcme, DLLMIBall, DLRPAcme, DLRPBall, Frame0, Frame1, Frame2, Frame3, Frame4, Frame5, Frame6, Frame7, Frame8, Frame9, Frame10, Frame11, RodExt, PlateThick, PlateHeight, PlateWidth, DLBearing, StopCollars, RodSpacing, BearingSpacing, DLRod, Friction, SideLoad, ThrustRod0, ThrustRod1, MinStroke, WeightAdderBrake, WeightAdderFeedback)
    VALUES ('IMA44', 'IMA', 44, 'None', 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 0, 1.0, 0.216, 3.6, 0.1166, 24.0, 4.5, 5.4, 3.6, 4.5, '', '', 'I', '', '', '', '', '', '', '', '', '', 1, 0.675, 4.5, 5.4, 1.8, 1, 3.6, 4.5, 2.7, 0.1, 129.6, 0.54, 0.072, 1.0, 0.9, 0.3);
INSERT INTO RAD (Actuator, Family, Series, Metric, FootMount, MountingPlates, FrontFlange, BackFlange, Trunnion, FrontTrunnion, SideMount, EyeMount, ClevisMount, ExtThread, Spherical, ClevisEnd, AlignCouple, GearHeads, LoadFactor, WgtperIn, BaseWgt, Ix, MaxStroke, DLLMIAcme, DLLMIBall, DLRPAcme, DLRPBall, Frame0, Frame1, Frame2, Frame3, Frame4, Frame5, Frame6, Frame7, Frame8, Frame9, Frame10, Frame11, RodExt, PlateThick, PlateHeight, PlateWidth, DLBearing, StopCollars, RodSpacing, BearingSpacing, DLRod, Friction, SideLoad, ThrustRod0, ThrustRod1, MinStroke, WeightAdderBrake, WeightAdderFeedback)
    VALUES ('ERD10', 'ERD', 10, 'None', 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 0, 1.0, 0.12, 2.0, 0.02, 6.0, 2.5, 3.0, 2.0, 2.5, 'BSQW', '', '', '', '', '', '', '', '', '', '', '', 1, 0.375, 2.5, 3.0, 1.0, 1, 2.0, 2.5, 1.5, 0.1, 40.0, 0.3, 0.04, 1.0, 0.5, 0.3);
INSERT INTO RAD (Actuator, Family, Series, Metric, FootMount, MountingPlates, FrontFlange, BackFlange, Trunnion, FrontTrunnion, SideMount, EyeMount, ClevisMount, ExtThread, Spherical, ClevisEnd, AlignCouple, GearHeads, LoadFactor, WgtperIn, BaseWgt, Ix, MaxStroke, DLLMIAcme, DLLMIBall, DLRPAcme, DLRPBall, Frame0, Frame1, Frame2, Frame3, Frame4, Frame5, Frame6, Frame7, Frame8, Frame9, Frame10, Frame11, RodExt, PlateThick, PlateHeight, PlateWidth, DLBearing, StopCollars, RodSpacing, BearingSpacing, DLRod, Friction, SideLoad, ThrustRod0, ThrustRod1, MinStroke, WeightAdderBrake, WeightAdderFeedback)
    VALUES ('ERD15', 'ERD', 15, 'None', 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 0, 1.0, 0.144, 2.4, 0.0346, 12.0, 3.0, 3.6, 2.4, 3.0, 'BSQW', 'BS', '', '', '', '', '', '', '', '', '', '', 1, 0.45, 3.0, 3.6, 1.2, 1, 2.4, 3.0, 1.8, 0.1, 57.6, 0.36, 0.048, 1.0, 0.6, 0.3);

-- rod bearings (BearingData): Bearing LB (linear ball), CB (composite bushing), COB (composite oil-impregnated);
-- ShaftDia in, PlateWeight lb, Area in^2 (bushing bearing area), Rating lbf, Breakaway lbf.
-- ActuatorContinuousCalc passes the bearing index on as a reduction index (RD): RD has at least as many rows as BD.
CREATE TABLE BD (
    Actuator TEXT,
    Bearing TEXT,
    ShaftDia REAL,
    PlateWeight REAL,
    Area REAL,
    Rating REAL,
    Description TEXT,
    Breakaway REAL
);
INSERT INTO BD (Actuator, Bearing, ShaftDia, PlateWeight, Area, Rating, Description, Breakaway)
    VALUES ('ICR20', 'CB', 0.5, 0.0, 0.6, 120.0, 'Composite Bushing', 1.5);
INSERT INTO BD (Actuator, Bearing, ShaftDia, PlateWeight, Area, Rating, Description, Breakaway)
    VALUES ('RSA12', 'CB', 0.375, 0.0, 0.35, 60.0, 'Composite Bushing', 1.0);
INSERT INTO BD (Actuator, Bearing, ShaftDia, PlateWeight, Area, Rating, Description, Breakaway)
    VALUES ('RSA24', 'CB', 0.625, 0.0, 0.9, 200.0, 'Composite Bushing', 2.0);
INSERT INTO BD (Actuator, Bearing, ShaftDia, PlateWeight, Area, Rating, Description, Breakaway)
    VALUES ('GSA16', 'LB', 0.5, 1.5, 0.6, 180.0, 'Linear Ball Bearing', 1.0);
INSERT INTO BD (Actuator, Bearing, ShaftDia, PlateWeight, Area, Rating, Description, Breakaway)
    VALUES ('GSA16', 'CB', 0.5, 1.5, 0.6, 120.0, 'Composite Bushing', 3.0);
INSERT INTO BD (Actuator, Bearing, ShaftDia, PlateWeight, Area, Rating, Description, Breakaway)
    VALUES ('GSA24', 'LB', 0.75, 3.0, 1.2, 420.0, 'Linear Ball Bearing', 1.5);
INSERT INTO BD (Actuator, Bearing, ShaftDia, PlateWeight, Area, Rating, Description, Breakaway)
    VALUES ('GSA24', 'CB', 0.75, 3.0, 1.2, 300.0, 'Composite Bushing', 4.0);
INSERT INTO BD (Actuator, Bearing, ShaftDia, PlateWeight, Area, Rating, Description, Breakaway)
    VALUES ('IMA33', 'CB', 0.5, 0.0, 0.6, 150.0, 'Composite Bushing', 1.5);
INSERT INTO BD (Actuator, Bearing, ShaftDia, PlateWeight, Area, Rating, Description, Breakaway)
    VALUES ('IMA44', 'CB', 0.625, 0.0, 0.9, 250.0, 'Composite Bushing', 2.0);
INSERT INTO BD (Actuator, Bearing, ShaftDia, PlateWeight, Area, Rating, Description, Breakaway)
    VALUES ('ERD10', 'CB', 0.375, 0.0, 0.35, 60.0, 'Composite Bushing', 1.0);
INSERT INTO BD (Actuator, Bearing, ShaftDia, PlateWeight, Area, Rating, Description, Breakaway)
    VALUES ('ERD15', 'CB', 0.5, 0.0, 0.6, 110.0, 'Composite Bushing', 1.5);

-- screws, nuts and belts (ScrewNutData). Type is Ball, Acme, Roller or Belt; Description starts with the nut kind
-- (Single, Anti-Backlash, Low-Backlash, Bronze) that the sizing tests by position. Pitch: turns per inch for screws,
-- pulley pitch diameter (in) for belts. Thrust lbf, Speed in/s (rated, 3000 rpm for screws), InertiaperInch lb-in^2/in
-- (belts: pulleys and carriage mount, lb-in^2), WtPerInch lb/in, MaxStroke in, MaxAccel in/s^2, Preload0/1/2 lb-in drag
-- (rodless: main/aux carrier; rod: LB/CB/COB bearing), BeltThrust0..3 cubic in speed (v^3..v^0);
-- ContCalc 1: the rod screw is also held to its CONTD continuous-duty line
CREATE TABLE SD (
    Actuator TEXT,
    Option_Renamed TEXT,
    Thrust REAL,
    Speed REAL,
    BackLash REAL,
    Type TEXT,
    EndShaft REAL,
    Pitch REAL,
    Description TEXT,
    InertiaperInch REAL,
    Effeciency REAL,
    Diameter REAL,
    WtPerInch REAL,
    BeltThrust0 REAL,
    BeltThrust1 REAL,
    BeltThrust2 REAL,
    BeltThrust3 REAL,
    Preload0 REAL,
    Preload1 REAL,
    Preload2 REAL,
    MaxStroke REAL,
    BeltPretension REAL,
    MaxAccel REAL,
    ContCalc INTEGER
);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('BCS10', 'BN02', 250.0, 25.0, 0.003, 'Ball', 0.25, 2.0, 'Single Nut', 0.00174, 0.9, 0.5, 0.0556, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 48.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('BCS10', 'BN10', 250.0, 5.0, 0.003, 'Ball', 0.25, 10.0, 'Single Nut', 0.00174, 0.9, 0.5, 0.0556, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 48.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('BCS10', 'BL02', 250.0, 25.0, 0.0005, 'Ball', 0.25, 2.0, 'Low-Backlash Nut', 0.00174, 0.88, 0.5, 0.0556, 0.0, 0.0, 0.0, 0.0, 0.4, 0.6, 0.48, 48.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('BCS10', 'AN05', 150.0, 10.0, 0.01, 'Acme', 0.25, 5.0, 'Single Nut', 0.00174, 0.45, 0.5, 0.0556, 0.0, 0.0, 0.0, 0.0, 0.3, 0.45, 0.36, 48.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('BCS10', 'AB05', 125.0, 10.0, 0.001, 'Acme', 0.25, 5.0, 'Anti-Backlash Nut', 0.00174, 0.42, 0.5, 0.0556, 0.0, 0.0, 0.0, 0.0, 0.6, 0.9, 0.72, 48.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('BCS15', 'BN02', 450.0, 25.0, 0.003, 'Ball', 0.375, 2.0, 'Single Nut', 0.00424, 0.9, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 72.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('BCS15', 'BN10', 450.0, 5.0, 0.003, 'Ball', 0.375, 10.0, 'Single Nut', 0.00424, 0.9, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 72.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('BCS15', 'BL02', 450.0, 25.0, 0.0005, 'Ball', 0.375, 2.0, 'Low-Backlash Nut', 0.00424, 0.88, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.4, 0.6, 0.48, 72.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('BCS15', 'AN05', 270.0, 10.0, 0.01, 'Acme', 0.375, 5.0, 'Single Nut', 0.00424, 0.45, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.3, 0.45, 0.36, 72.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('BCS15', 'AB05', 225.0, 10.0, 0.001, 'Acme', 0.375, 5.0, 'Anti-Backlash Nut', 0.00424, 0.42, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.6, 0.9, 0.72, 72.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('BCW15', 'HTD10', 160.0, 200.0, 0.008, 'Belt', 0.5, 1.0, 'Standard Belt', 0.03, 0.95, 1.0, 0.006, 0.0, 0.0, -0.4, 160.0, 0.1, 0.15, 0.0, 144.0, 48.0, 1500.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('B3S10', 'BN02', 250.0, 25.0, 0.003, 'Ball', 0.25, 2.0, 'Single Nut', 0.00174, 0.9, 0.5, 0.0556, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 48.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('B3S10', 'BN10', 250.0, 5.0, 0.003, 'Ball', 0.25, 10.0, 'Single Nut', 0.00174, 0.9, 0.5, 0.0556, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 48.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('B3S10', 'BL02', 250.0, 25.0, 0.0005, 'Ball', 0.25, 2.0, 'Low-Backlash Nut', 0.00174, 0.88, 0.5, 0.0556, 0.0, 0.0, 0.0, 0.0, 0.4, 0.6, 0.48, 48.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('B3S10', 'AN05', 150.0, 10.0, 0.01, 'Acme', 0.25, 5.0, 'Single Nut', 0.00174, 0.45, 0.5, 0.0556, 0.0, 0.0, 0.0, 0.0, 0.3, 0.45, 0.36, 48.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('B3S10', 'AB05', 125.0, 10.0, 0.001, 'Acme', 0.25, 5.0, 'Anti-Backlash Nut', 0.00174, 0.42, 0.5, 0.0556, 0.0, 0.0, 0.0, 0.0, 0.6, 0.9, 0.72, 48.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('B3S15', 'BN02', 450.0, 25.0, 0.003, 'Ball', 0.375, 2.0, 'Single Nut', 0.00424, 0.9, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 72.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('B3S15', 'BN10', 450.0, 5.0, 0.003, 'Ball', 0.375, 10.0, 'Single Nut', 0.00424, 0.9, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 72.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('B3S15', 'BL02', 450.0, 25.0, 0.0005, 'Ball', 0.375, 2.0, 'Low-Backlash Nut', 0.00424, 0.88, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.4, 0.6, 0.48, 72.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('B3S15', 'AN05', 270.0, 10.0, 0.01, 'Acme', 0.375, 5.0, 'Single Nut', 0.00424, 0.45, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.3, 0.45, 0.36, 72.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('B3S15', 'AB05', 225.0, 10.0, 0.001, 'Acme', 0.375, 5.0, 'Anti-Backlash Nut', 0.00424, 0.42, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.6, 0.9, 0.72, 72.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('B3W15', 'HTD10', 160.0, 200.0, 0.008, 'Belt', 0.5, 1.0, 'Standard Belt', 0.03, 0.95, 1.0, 0.006, 0.0, 0.0, -0.4, 160.0, 0.1, 0.15, 0.0, 144.0, 48.0, 1500.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('B3SD15', 'BN02', 450.0, 25.0, 0.003, 'Ball', 0.375, 2.0, 'Single Nut', 0.00424, 0.9, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 66.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('B3SD15', 'BN10', 450.0, 5.0, 0.003, 'Ball', 0.375, 10.0, 'Single Nut', 0.00424, 0.9, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 66.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('B3SD15', 'BL02', 450.0, 25.0, 0.0005, 'Ball', 0.375, 2.0, 'Low-Backlash Nut', 0.00424, 0.88, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.4, 0.6, 0.48, 66.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('B3SD15', 'AN05', 270.0, 10.0, 0.01, 'Acme', 0.375, 5.0, 'Single Nut', 0.00424, 0.45, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.3, 0.45, 0.36, 66.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('B3SD15', 'AB05', 225.0, 10.0, 0.001, 'Acme', 0.375, 5.0, 'Anti-Backlash Nut', 0.00424, 0.42, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.6, 0.9, 0.72, 66.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('B3SD20', 'BN02', 700.0, 25.0, 0.003, 'Ball', 0.5, 2.0, 'Single Nut', 0.00879, 0.9, 0.75, 0.125, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 96.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('B3SD20', 'BN10', 700.0, 5.0, 0.003, 'Ball', 0.5, 10.0, 'Single Nut', 0.00879, 0.9, 0.75, 0.125, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 96.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('B3SD20', 'BL02', 700.0, 25.0, 0.0005, 'Ball', 0.5, 2.0, 'Low-Backlash Nut', 0.00879, 0.88, 0.75, 0.125, 0.0, 0.0, 0.0, 0.0, 0.4, 0.6, 0.48, 96.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('B3SD20', 'AN05', 420.0, 10.0, 0.01, 'Acme', 0.5, 5.0, 'Single Nut', 0.00879, 0.45, 0.75, 0.125, 0.0, 0.0, 0.0, 0.0, 0.3, 0.45, 0.36, 96.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('B3SD20', 'AB05', 350.0, 10.0, 0.001, 'Acme', 0.5, 5.0, 'Anti-Backlash Nut', 0.00879, 0.42, 0.75, 0.125, 0.0, 0.0, 0.0, 0.0, 0.6, 0.9, 0.72, 96.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('B3WD15', 'HTD10', 160.0, 200.0, 0.008, 'Belt', 0.5, 1.0, 'Standard Belt', 0.03, 0.95, 1.0, 0.006, 0.0, 0.0, -0.4, 160.0, 0.1, 0.15, 0.0, 138.0, 48.0, 1500.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('SLS10', 'BN02', 250.0, 25.0, 0.003, 'Ball', 0.25, 2.0, 'Single Nut', 0.00174, 0.9, 0.5, 0.0556, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 36.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('SLS10', 'BN10', 250.0, 5.0, 0.003, 'Ball', 0.25, 10.0, 'Single Nut', 0.00174, 0.9, 0.5, 0.0556, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 36.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('SLS10', 'BL02', 250.0, 25.0, 0.0005, 'Ball', 0.25, 2.0, 'Low-Backlash Nut', 0.00174, 0.88, 0.5, 0.0556, 0.0, 0.0, 0.0, 0.0, 0.4, 0.6, 0.48, 36.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('SLS10', 'AN05', 150.0, 10.0, 0.01, 'Acme', 0.25, 5.0, 'Single Nut', 0.00174, 0.45, 0.5, 0.0556, 0.0, 0.0, 0.0, 0.0, 0.3, 0.45, 0.36, 36.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('SLS10', 'AB05', 125.0, 10.0, 0.001, 'Acme', 0.25, 5.0, 'Anti-Backlash Nut', 0.00174, 0.42, 0.5, 0.0556, 0.0, 0.0, 0.0, 0.0, 0.6, 0.9, 0.72, 36.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('SLS15', 'BN02', 450.0, 25.0, 0.003, 'Ball', 0.375, 2.0, 'Single Nut', 0.00424, 0.9, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 60.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('SLS15', 'BN10', 450.0, 5.0, 0.003, 'Ball', 0.375, 10.0, 'Single Nut', 0.00424, 0.9, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 60.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('SLS15', 'BL02', 450.0, 25.0, 0.0005, 'Ball', 0.375, 2.0, 'Low-Backlash Nut', 0.00424, 0.88, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.4, 0.6, 0.48, 60.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('SLS15', 'AN05', 270.0, 10.0, 0.01, 'Acme', 0.375, 5.0, 'Single Nut', 0.00424, 0.45, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.3, 0.45, 0.36, 60.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('SLS15', 'AB05', 225.0, 10.0, 0.001, 'Acme', 0.375, 5.0, 'Anti-Backlash Nut', 0.00424, 0.42, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.6, 0.9, 0.72, 60.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('SLW15', 'HTD10', 160.0, 200.0, 0.008, 'Belt', 0.5, 1.0, 'Standard Belt', 0.03, 0.95, 1.0, 0.006, 0.0, 0.0, -0.4, 160.0, 0.1, 0.15, 0.0, 120.0, 48.0, 1500.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('TKS25', 'BN02', 450.0, 25.0, 0.003, 'Ball', 0.375, 2.0, 'Single Nut', 0.00424, 0.9, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 60.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('TKS25', 'BN10', 450.0, 5.0, 0.003, 'Ball', 0.375, 10.0, 'Single Nut', 0.00424, 0.9, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 60.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('TKS25', 'BL02', 450.0, 25.0, 0.0005, 'Ball', 0.375, 2.0, 'Low-Backlash Nut', 0.00424, 0.88, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.4, 0.6, 0.48, 60.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('TKS25', 'AN05', 270.0, 10.0, 0.01, 'Acme', 0.375, 5.0, 'Single Nut', 0.00424, 0.45, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.3, 0.45, 0.36, 60.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('TKS25', 'AB05', 225.0, 10.0, 0.001, 'Acme', 0.375, 5.0, 'Anti-Backlash Nut', 0.00424, 0.42, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.6, 0.9, 0.72, 60.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('TKS25', 'AN02', 270.0, 25.0, 0.012, 'Acme', 0.375, 2.0, 'Single Nut', 0.00424, 0.5, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.3, 0.45, 0.36, 60.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('TKS50', 'BN02', 700.0, 25.0, 0.003, 'Ball', 0.5, 2.0, 'Single Nut', 0.00879, 0.9, 0.75, 0.125, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 96.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('TKS50', 'BN10', 700.0, 5.0, 0.003, 'Ball', 0.5, 10.0, 'Single Nut', 0.00879, 0.9, 0.75, 0.125, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 96.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('TKS50', 'BL02', 700.0, 25.0, 0.0005, 'Ball', 0.5, 2.0, 'Low-Backlash Nut', 0.00879, 0.88, 0.75, 0.125, 0.0, 0.0, 0.0, 0.0, 0.4, 0.6, 0.48, 96.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('TKS50', 'AN05', 420.0, 10.0, 0.01, 'Acme', 0.5, 5.0, 'Single Nut', 0.00879, 0.45, 0.75, 0.125, 0.0, 0.0, 0.0, 0.0, 0.3, 0.45, 0.36, 96.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('TKS50', 'AB05', 350.0, 10.0, 0.001, 'Acme', 0.5, 5.0, 'Anti-Backlash Nut', 0.00879, 0.42, 0.75, 0.125, 0.0, 0.0, 0.0, 0.0, 0.6, 0.9, 0.72, 96.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('TKS50', 'AN02', 420.0, 25.0, 0.012, 'Acme', 0.5, 2.0, 'Single Nut', 0.00879, 0.5, 0.75, 0.125, 0.0, 0.0, 0.0, 0.0, 0.3, 0.45, 0.36, 96.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('TKB25', 'HTD10', 160.0, 200.0, 0.008, 'Belt', 0.5, 1.0, 'Standard Belt', 0.03, 0.95, 1.0, 0.006, 0.0, 0.0, -0.4, 160.0, 0.1, 0.15, 0.0, 144.0, 48.0, 1500.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('MXE25P', 'BN02', 450.0, 25.0, 0.003, 'Ball', 0.375, 2.0, 'Single Nut', 0.00424, 0.9, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 60.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('MXE25P', 'BN10', 450.0, 5.0, 0.003, 'Ball', 0.375, 10.0, 'Single Nut', 0.00424, 0.9, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 60.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('MXE25P', 'BL02', 450.0, 25.0, 0.0005, 'Ball', 0.375, 2.0, 'Low-Backlash Nut', 0.00424, 0.88, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.4, 0.6, 0.48, 60.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('MXE25P', 'AN05', 270.0, 10.0, 0.01, 'Acme', 0.375, 5.0, 'Single Nut', 0.00424, 0.45, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.3, 0.45, 0.36, 60.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('MXE25P', 'AB05', 225.0, 10.0, 0.001, 'Acme', 0.375, 5.0, 'Anti-Backlash Nut', 0.00424, 0.42, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.6, 0.9, 0.72, 60.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('MXE32P', 'BN02', 700.0, 25.0, 0.003, 'Ball', 0.5, 2.0, 'Single Nut', 0.00879, 0.9, 0.75, 0.125, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 96.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('MXE32P', 'BN10', 700.0, 5.0, 0.003, 'Ball', 0.5, 10.0, 'Single Nut', 0.00879, 0.9, 0.75, 0.125, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 96.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('MXE32P', 'BL02', 700.0, 25.0, 0.0005, 'Ball', 0.5, 2.0, 'Low-Backlash Nut', 0.00879, 0.88, 0.75, 0.125, 0.0, 0.0, 0.0, 0.0, 0.4, 0.6, 0.48, 96.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('MXE32P', 'AN05', 420.0, 10.0, 0.01, 'Acme', 0.5, 5.0, 'Single Nut', 0.00879, 0.45, 0.75, 0.125, 0.0, 0.0, 0.0, 0.0, 0.3, 0.45, 0.36, 96.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('MXE32P', 'AB05', 350.0, 10.0, 0.001, 'Acme', 0.5, 5.0, 'Anti-Backlash Nut', 0.00879, 0.42, 0.75, 0.125, 0.0, 0.0, 0.0, 0.0, 0.6, 0.9, 0.72, 96.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('MXB25P', 'HTD10', 160.0, 200.0, 0.008, 'Belt', 0.5, 1.0, 'Standard Belt', 0.03, 0.95, 1.0, 0.006, 0.0, 0.0, -0.4, 160.0, 0.1, 0.15, 0.0, 144.0, 48.0, 1500.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('MXE25S', 'BN02', 450.0, 25.0, 0.003, 'Ball', 0.375, 2.0, 'Single Nut', 0.00424, 0.9, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 60.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('MXE25S', 'BN10', 450.0, 5.0, 0.003, 'Ball', 0.375, 10.0, 'Single Nut', 0.00424, 0.9, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 60.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('MXE25S', 'BL02', 450.0, 25.0, 0.0005, 'Ball', 0.375, 2.0, 'Low-Backlash Nut', 0.00424, 0.88, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.4, 0.6, 0.48, 60.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('MXE25S', 'AN05', 270.0, 10.0, 0.01, 'Acme', 0.375, 5.0, 'Single Nut', 0.00424, 0.45, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.3, 0.45, 0.36, 60.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('MXE25S', 'AB05', 225.0, 10.0, 0.001, 'Acme', 0.375, 5.0, 'Anti-Backlash Nut', 0.00424, 0.42, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.6, 0.9, 0.72, 60.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('MXE32S', 'BN02', 700.0, 25.0, 0.003, 'Ball', 0.5, 2.0, 'Single Nut', 0.00879, 0.9, 0.75, 0.125, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 96.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('MXE32S', 'BN10', 700.0, 5.0, 0.003, 'Ball', 0.5, 10.0, 'Single Nut', 0.00879, 0.9, 0.75, 0.125, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 96.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('MXE32S', 'BL02', 700.0, 25.0, 0.0005, 'Ball', 0.5, 2.0, 'Low-Backlash Nut', 0.00879, 0.88, 0.75, 0.125, 0.0, 0.0, 0.0, 0.0, 0.4, 0.6, 0.48, 96.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('MXE32S', 'AN05', 420.0, 10.0, 0.01, 'Acme', 0.5, 5.0, 'Single Nut', 0.00879, 0.45, 0.75, 0.125, 0.0, 0.0, 0.0, 0.0, 0.3, 0.45, 0.36, 96.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('MXE32S', 'AB05', 350.0, 10.0, 0.001, 'Acme', 0.5, 5.0, 'Anti-Backlash Nut', 0.00879, 0.42, 0.75, 0.125, 0.0, 0.0, 0.0, 0.0, 0.6, 0.9, 0.72, 96.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('MXB25U', 'HTD10', 160.0, 200.0, 0.008, 'Belt', 0.5, 1.0, 'Standard Belt', 0.03, 0.95, 1.0, 0.006, 0.0, 0.0, -0.4, 160.0, 0.1, 0.15, 0.0, 144.0, 48.0, 1500.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('MXB32U', 'HTD15', 300.0, 200.0, 0.008, 'Belt', 0.5, 1.25, 'Standard Belt', 0.06, 0.95, 1.25, 0.006, 0.0, 0.0, -0.75, 300.0, 0.1, 0.15, 0.0, 192.0, 90.0, 1500.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('ICR20', 'BN02', 500.0, 20.0, 0.003, 'Ball', 0.375, 2.0, 'Single Nut', 0.00174, 0.9, 0.5, 0.0556, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 12.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('ICR20', 'BN05', 500.0, 8.0, 0.003, 'Ball', 0.375, 5.0, 'Single Nut', 0.00174, 0.9, 0.5, 0.0556, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 12.0, 0.0, 772.0, 1);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('RSA12', 'BN02', 200.0, 25.0, 0.003, 'Ball', 0.25, 2.0, 'Single Nut', 0.00055, 0.9, 0.375, 0.0313, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 6.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('RSA12', 'BN10', 200.0, 5.0, 0.003, 'Ball', 0.25, 10.0, 'Single Nut', 0.00055, 0.9, 0.375, 0.0313, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 6.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('RSA12', 'AN05', 120.0, 10.0, 0.01, 'Acme', 0.25, 5.0, 'Single Nut', 0.00055, 0.45, 0.375, 0.0313, 0.0, 0.0, 0.0, 0.0, 0.3, 0.45, 0.36, 6.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('RSA12', 'BL02', 200.0, 25.0, 0.0005, 'Ball', 0.25, 2.0, 'Low-Backlash Nut', 0.00055, 0.88, 0.375, 0.0313, 0.0, 0.0, 0.0, 0.0, 0.4, 0.6, 0.48, 6.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('RSA12', 'AZ05', 140.0, 10.0, 0.008, 'Acme', 0.25, 5.0, 'Bronze Nut', 0.00055, 0.4, 0.375, 0.0313, 0.0, 0.0, 0.0, 0.0, 0.3, 0.45, 0.36, 6.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('RSA24', 'BN02', 500.0, 25.0, 0.003, 'Ball', 0.375, 2.0, 'Single Nut', 0.00174, 0.9, 0.5, 0.0556, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 24.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('RSA24', 'BN10', 500.0, 5.0, 0.003, 'Ball', 0.375, 10.0, 'Single Nut', 0.00174, 0.9, 0.5, 0.0556, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 24.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('RSA24', 'AN05', 300.0, 10.0, 0.01, 'Acme', 0.375, 5.0, 'Single Nut', 0.00174, 0.45, 0.5, 0.0556, 0.0, 0.0, 0.0, 0.0, 0.3, 0.45, 0.36, 24.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('RSA24', 'BL02', 500.0, 25.0, 0.0005, 'Ball', 0.375, 2.0, 'Low-Backlash Nut', 0.00174, 0.88, 0.5, 0.0556, 0.0, 0.0, 0.0, 0.0, 0.4, 0.6, 0.48, 24.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('RSA24', 'AZ05', 350.0, 10.0, 0.008, 'Acme', 0.375, 5.0, 'Bronze Nut', 0.00174, 0.4, 0.5, 0.0556, 0.0, 0.0, 0.0, 0.0, 0.3, 0.45, 0.36, 24.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('RSA24', 'RN05', 1000.0, 10.0, 0.001, 'Roller', 0.375, 5.0, 'Single Nut', 0.00174, 0.85, 0.5, 0.0556, 0.0, 0.0, 0.0, 0.0, 0.4, 0.6, 0.48, 24.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('GSA16', 'BN02', 200.0, 25.0, 0.003, 'Ball', 0.25, 2.0, 'Single Nut', 0.00055, 0.9, 0.375, 0.0313, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 6.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('GSA16', 'BN10', 200.0, 5.0, 0.003, 'Ball', 0.25, 10.0, 'Single Nut', 0.00055, 0.9, 0.375, 0.0313, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 6.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('GSA16', 'AN05', 120.0, 10.0, 0.01, 'Acme', 0.25, 5.0, 'Single Nut', 0.00055, 0.45, 0.375, 0.0313, 0.0, 0.0, 0.0, 0.0, 0.3, 0.45, 0.36, 6.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('GSA16', 'BL02', 200.0, 25.0, 0.0005, 'Ball', 0.25, 2.0, 'Low-Backlash Nut', 0.00055, 0.88, 0.375, 0.0313, 0.0, 0.0, 0.0, 0.0, 0.4, 0.6, 0.48, 6.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('GSA16', 'AZ05', 140.0, 10.0, 0.008, 'Acme', 0.25, 5.0, 'Bronze Nut', 0.00055, 0.4, 0.375, 0.0313, 0.0, 0.0, 0.0, 0.0, 0.3, 0.45, 0.36, 6.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('GSA24', 'BN02', 500.0, 25.0, 0.003, 'Ball', 0.375, 2.0, 'Single Nut', 0.00174, 0.9, 0.5, 0.0556, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 24.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('GSA24', 'BN10', 500.0, 5.0, 0.003, 'Ball', 0.375, 10.0, 'Single Nut', 0.00174, 0.9, 0.5, 0.0556, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 24.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('GSA24', 'AN05', 300.0, 10.0, 0.01, 'Acme', 0.375, 5.0, 'Single Nut', 0.00174, 0.45, 0.5, 0.0556, 0.0, 0.0, 0.0, 0.0, 0.3, 0.45, 0.36, 24.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('GSA24', 'BL02', 500.0, 25.0, 0.0005, 'Ball', 0.375, 2.0, 'Low-Backlash Nut', 0.00174, 0.88, 0.5, 0.0556, 0.0, 0.0, 0.0, 0.0, 0.4, 0.6, 0.48, 24.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('GSA24', 'AZ05', 350.0, 10.0, 0.008, 'Acme', 0.375, 5.0, 'Bronze Nut', 0.00174, 0.4, 0.5, 0.0556, 0.0, 0.0, 0.0, 0.0, 0.3, 0.45, 0.36, 24.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('IMA33', 'BN05', 500.0, 7.87, 0.003, 'Ball', 0.375, 5.08, 'Single Nut', 0.00174, 0.9, 0.5, 0.0556, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 18.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('IMA33', 'BN10', 500.0, 15.75, 0.003, 'Ball', 0.375, 2.54, 'Single Nut', 0.00174, 0.9, 0.5, 0.0556, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 18.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('IMA44', 'BN05', 900.0, 7.87, 0.003, 'Ball', 0.375, 5.08, 'Single Nut', 0.00424, 0.9, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 24.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('IMA44', 'BN10', 900.0, 15.75, 0.003, 'Ball', 0.375, 2.54, 'Single Nut', 0.00424, 0.9, 0.625, 0.0868, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 24.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('ERD10', 'BN02', 200.0, 25.0, 0.003, 'Ball', 0.25, 2.0, 'Single Nut', 0.00055, 0.9, 0.375, 0.0313, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 6.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('ERD10', 'BN10', 200.0, 5.0, 0.003, 'Ball', 0.25, 10.0, 'Single Nut', 0.00055, 0.9, 0.375, 0.0313, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 6.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('ERD10', 'AN05', 120.0, 10.0, 0.01, 'Acme', 0.25, 5.0, 'Single Nut', 0.00055, 0.45, 0.375, 0.0313, 0.0, 0.0, 0.0, 0.0, 0.3, 0.45, 0.36, 6.0, 0.0, 386.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('ERD15', 'BN02', 200.0, 25.0, 0.003, 'Ball', 0.25, 2.0, 'Single Nut', 0.00055, 0.9, 0.375, 0.0313, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 12.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('ERD15', 'BN10', 200.0, 5.0, 0.003, 'Ball', 0.25, 10.0, 'Single Nut', 0.00055, 0.9, 0.375, 0.0313, 0.0, 0.0, 0.0, 0.0, 0.2, 0.3, 0.24, 12.0, 0.0, 772.0, 0);
INSERT INTO SD (Actuator, Option_Renamed, Thrust, Speed, BackLash, Type, EndShaft, Pitch, Description, InertiaperInch, Effeciency, Diameter, WtPerInch, BeltThrust0, BeltThrust1, BeltThrust2, BeltThrust3, Preload0, Preload1, Preload2, MaxStroke, BeltPretension, MaxAccel, ContCalc)
    VALUES ('ERD15', 'AN05', 120.0, 10.0, 0.01, 'Acme', 0.25, 5.0, 'Single Nut', 0.00055, 0.45, 0.375, 0.0313, 0.0, 0.0, 0.0, 0.0, 0.3, 0.45, 0.36, 12.0, 0.0, 386.0, 0);
-- a metric rodless model runs on the screws and belts of its inch twin, under its own name
CREATE TEMP TABLE MetricSD AS SELECT * FROM SD WHERE Actuator IN (SELECT Actuator FROM AD WHERE Metric <> 'None');
UPDATE MetricSD SET Actuator = (SELECT Metric FROM AD WHERE AD.Actuator = MetricSD.Actuator);
INSERT INTO SD SELECT * FROM MetricSD;
DROP TABLE MetricSD;

-- motors (MotorData): Inertia lb-in^2, torques lb-in, MaxSpeed rpm, Weight lb, ShaftDiameter in
CREATE TABLE MDA (
    Motor TEXT,
    Inertia REAL,
    ContTorque REAL,
    PeakTorque REAL,
    MaxSpeed REAL,
    Weight REAL,
    ShaftDiameter REAL,
    Encoder TEXT,
    Nema INTEGER,
    MotorType TEXT
);
INSERT INTO MDA (Motor, Inertia, ContTorque, PeakTorque, MaxSpeed, Weight, ShaftDiameter, Encoder, Nema, MotorType)
    VALUES ('BL17-A', 0.012, 1.2, 3.6, 6000.0, 1.3, 0.25, '2000', 17, 'Brushless');
INSERT INTO MDA (Motor, Inertia, ContTorque, PeakTorque, MaxSpeed, Weight, ShaftDiameter, Encoder, Nema, MotorType)
    VALUES ('BL23-A', 0.15, 5.5, 16.0, 5000.0, 3.0, 0.375, '2000', 23, 'Brushless');
INSERT INTO MDA (Motor, Inertia, ContTorque, PeakTorque, MaxSpeed, Weight, ShaftDiameter, Encoder, Nema, MotorType)
    VALUES ('BL34-A', 1.2, 22.0, 66.0, 4000.0, 8.5, 0.5, '2000', 34, 'Brushless');
INSERT INTO MDA (Motor, Inertia, ContTorque, PeakTorque, MaxSpeed, Weight, ShaftDiameter, Encoder, Nema, MotorType)
    VALUES ('ST17-A', 0.008, 3.0, 3.0, 1500.0, 0.8, 0.197, '0', 17, 'Stepper');
INSERT INTO MDA (Motor, Inertia, ContTorque, PeakTorque, MaxSpeed, Weight, ShaftDiameter, Encoder, Nema, MotorType)
    VALUES ('ST23-A', 0.06, 9.0, 9.0, 1500.0, 2.2, 0.25, '0', 23, 'Stepper');
INSERT INTO MDA (Motor, Inertia, ContTorque, PeakTorque, MaxSpeed, Weight, ShaftDiameter, Encoder, Nema, MotorType)
    VALUES ('ACS17-SN', 0.01, 2.5, 3.0, 1800.0, 1.0, 0.197, '0', 17, 'ACS-SN');
INSERT INTO MDA (Motor, Inertia, ContTorque, PeakTorque, MaxSpeed, Weight, ShaftDiameter, Encoder, Nema, MotorType)
    VALUES ('ACS17-BNM', 0.01, 2.5, 3.0, 1800.0, 1.0, 0.197, '0', 17, 'ACS-BNM');
INSERT INTO MDA (Motor, Inertia, ContTorque, PeakTorque, MaxSpeed, Weight, ShaftDiameter, Encoder, Nema, MotorType)
    VALUES ('MV23', 0.1, 6.0, 18.0, 3000.0, 0.0, 0.375, '4000', 23, 'IMA');
INSERT INTO MDA (Motor, Inertia, ContTorque, PeakTorque, MaxSpeed, Weight, ShaftDiameter, Encoder, Nema, MotorType)
    VALUES ('MV43', 0.5, 20.0, 60.0, 3000.0, 0.0, 0.5, '4000', 34, 'IMA');
INSERT INTO MDA (Motor, Inertia, ContTorque, PeakTorque, MaxSpeed, Weight, ShaftDiameter, Encoder, Nema, MotorType)
    VALUES ('ICR23-A', 0.12, 6.0, 15.0, 3000.0, 0.0, 0.375, '4000', 23, 'ICR');
INSERT INTO MDA (Motor, Inertia, ContTorque, PeakTorque, MaxSpeed, Weight, ShaftDiameter, Encoder, Nema, MotorType)
    VALUES ('ICM23-A', 0.12, 6.0, 15.0, 3000.0, 3.2, 0.375, '4000', 23, 'ICM');

-- motor + drive torque curves (DriveMotorData), one set of 12 per supply voltage, torque lb-in against rpm:
-- 0 peak slope, 1 peak intercept, 2 peak break speed, 3 peak slope above it, 4 its intercept, 5 continuous slope,
-- 6 continuous intercept, 7 continuous break speed, 8 continuous slope above it, 9 its intercept, 10 constant-power
-- numerator (used when 8 and 9 are 0), 11 speed where that curve ends. Steppers: 0..4 are the coefficients of a
-- quartic in rev/s giving oz-in (v^4..v^0)
CREATE TABLE DMD (
    DriveCombo TEXT,
    Motor TEXT,
    Drive TEXT,
    Volt1150 REAL,
    Volt1151 REAL,
    Volt1152 REAL,
    Volt1153 REAL,
    Volt1154 REAL,
    Volt1155 REAL,
    Volt1156 REAL,
    Volt1157 REAL,
    Volt1158 REAL,
    Volt1159 REAL,
    Volt11510 REAL,
    Volt11511 REAL,
    Volt230Single0 REAL,
    Volt230Single1 REAL,
    Volt230Single2 REAL,
    Volt230Single3 REAL,
    Volt230Single4 REAL,
    Volt230Single5 REAL,
    Volt230Single6 REAL,
    Volt230Single7 REAL,
    Volt230Single8 REAL,
    Volt230Single9 REAL,
    Volt230Single10 REAL,
    Volt230Single11 REAL,
    Volt230Three0 REAL,
    Volt230Three1 REAL,
    Volt230Three2 REAL,
    Volt230Three3 REAL,
    Volt230Three4 REAL,
    Volt230Three5 REAL,
    Volt230Three6 REAL,
    Volt230Three7 REAL,
    Volt230Three8 REAL,
    Volt230Three9 REAL,
    Volt230Three10 REAL,
    Volt230Three11 REAL,
    Volt4600 REAL,
    Volt4601 REAL,
    Volt4602 REAL,
    Volt4603 REAL,
    Volt4604 REAL,
    Volt4605 REAL,
    Volt4606 REAL,
    Volt4607 REAL,
    Volt4608 REAL,
    Volt4609 REAL,
    Volt46010 REAL,
    Volt46011 REAL
);
INSERT INTO DMD (DriveCombo, Motor, Drive, Volt1150, Volt1151, Volt1152, Volt1153, Volt1154, Volt1155, Volt1156, Volt1157, Volt1158, Volt1159, Volt11510, Volt11511, Volt230Single0, Volt230Single1, Volt230Single2, Volt230Single3, Volt230Single4, Volt230Single5, Volt230Single6, Volt230Single7, Volt230Single8, Volt230Single9, Volt230Single10, Volt230Single11, Volt230Three0, Volt230Three1, Volt230Three2, Volt230Three3, Volt230Three4, Volt230Three5, Volt230Three6, Volt230Three7, Volt230Three8, Volt230Three9, Volt230Three10, Volt230Three11, Volt4600, Volt4601, Volt4602, Volt4603, Volt4604, Volt4605, Volt4606, Volt4607, Volt4608, Volt4609, Volt46010, Volt46011)
    VALUES ('BL17-A/BD3', 'BL17-A', 'BD3', 0.0, 3.6, 4000.0, -0.0018, 10.8, 0.0, 1.2, 4500.0, -0.0008, 4.8, 0.0, 6000.0, 0.0, 3.6, 4000.0, -0.0018, 10.8, 0.0, 1.2, 4500.0, -0.0008, 4.8, 0.0, 6000.0, 0.0, 3.6, 4000.0, -0.0018, 10.8, 0.0, 1.2, 4500.0, -0.0008, 4.8, 0.0, 6000.0, 0.0, 3.6, 4000.0, -0.0018, 10.8, 0.0, 1.2, 4500.0, -0.0008, 4.8, 0.0, 6000.0);
INSERT INTO DMD (DriveCombo, Motor, Drive, Volt1150, Volt1151, Volt1152, Volt1153, Volt1154, Volt1155, Volt1156, Volt1157, Volt1158, Volt1159, Volt11510, Volt11511, Volt230Single0, Volt230Single1, Volt230Single2, Volt230Single3, Volt230Single4, Volt230Single5, Volt230Single6, Volt230Single7, Volt230Single8, Volt230Single9, Volt230Single10, Volt230Single11, Volt230Three0, Volt230Three1, Volt230Three2, Volt230Three3, Volt230Three4, Volt230Three5, Volt230Three6, Volt230Three7, Volt230Three8, Volt230Three9, Volt230Three10, Volt230Three11, Volt4600, Volt4601, Volt4602, Volt4603, Volt4604, Volt4605, Volt4606, Volt4607, Volt4608, Volt4609, Volt46010, Volt46011)
    VALUES ('BL23-A/BD5', 'BL23-A', 'BD5', 0.0, 16.0, 3000.0, -0.008, 40.0, 0.0, 5.5, 3500.0, -0.003667, 18.3333, 0.0, 5000.0, 0.0, 16.0, 3000.0, -0.008, 40.0, 0.0, 5.5, 3500.0, -0.003667, 18.3333, 0.0, 5000.0, 0.0, 16.0, 3000.0, -0.008, 40.0, 0.0, 5.5, 3500.0, -0.003667, 18.3333, 0.0, 5000.0, 0.0, 16.0, 3000.0, -0.008, 40.0, 0.0, 5.5, 3500.0, -0.003667, 18.3333, 0.0, 5000.0);
INSERT INTO DMD (DriveCombo, Motor, Drive, Volt1150, Volt1151, Volt1152, Volt1153, Volt1154, Volt1155, Volt1156, Volt1157, Volt1158, Volt1159, Volt11510, Volt11511, Volt230Single0, Volt230Single1, Volt230Single2, Volt230Single3, Volt230Single4, Volt230Single5, Volt230Single6, Volt230Single7, Volt230Single8, Volt230Single9, Volt230Single10, Volt230Single11, Volt230Three0, Volt230Three1, Volt230Three2, Volt230Three3, Volt230Three4, Volt230Three5, Volt230Three6, Volt230Three7, Volt230Three8, Volt230Three9, Volt230Three10, Volt230Three11, Volt4600, Volt4601, Volt4602, Volt4603, Volt4604, Volt4605, Volt4606, Volt4607, Volt4608, Volt4609, Volt46010, Volt46011)
    VALUES ('BL34-A/BD15', 'BL34-A', 'BD15', 0.0, 66.0, 2500.0, -0.044, 176.0, 0.0, 22.0, 3000.0, -0.022, 88.0, 0.0, 4000.0, 0.0, 66.0, 2500.0, -0.044, 176.0, 0.0, 22.0, 3000.0, -0.022, 88.0, 0.0, 4000.0, 0.0, 66.0, 2500.0, -0.044, 176.0, 0.0, 22.0, 3000.0, -0.022, 88.0, 0.0, 4000.0, 0.0, 66.0, 2500.0, -0.044, 176.0, 0.0, 22.0, 3000.0, -0.022, 88.0, 0.0, 4000.0);
INSERT INTO DMD (DriveCombo, Motor, Drive, Volt1150, Volt1151, Volt1152, Volt1153, Volt1154, Volt1155, Volt1156, Volt1157, Volt1158, Volt1159, Volt11510, Volt11511, Volt230Single0, Volt230Single1, Volt230Single2, Volt230Single3, Volt230Single4, Volt230Single5, Volt230Single6, Volt230Single7, Volt230Single8, Volt230Single9, Volt230Single10, Volt230Single11, Volt230Three0, Volt230Three1, Volt230Three2, Volt230Three3, Volt230Three4, Volt230Three5, Volt230Three6, Volt230Three7, Volt230Three8, Volt230Three9, Volt230Three10, Volt230Three11, Volt4600, Volt4601, Volt4602, Volt4603, Volt4604, Volt4605, Volt4606, Volt4607, Volt4608, Volt4609, Volt46010, Volt46011)
    VALUES ('ST17-A/SD3', 'ST17-A', 'SD3', 0.0, 0.0, 0.0, -1.92, 48.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, -1.92, 48.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, -1.92, 48.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, -1.92, 48.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0);
INSERT INTO DMD (DriveCombo, Motor, Drive, Volt1150, Volt1151, Volt1152, Volt1153, Volt1154, Volt1155, Volt1156, Volt1157, Volt1158, Volt1159, Volt11510, Volt11511, Volt230Single0, Volt230Single1, Volt230Single2, Volt230Single3, Volt230Single4, Volt230Single5, Volt230Single6, Volt230Single7, Volt230Single8, Volt230Single9, Volt230Single10, Volt230Single11, Volt230Three0, Volt230Three1, Volt230Three2, Volt230Three3, Volt230Three4, Volt230Three5, Volt230Three6, Volt230Three7, Volt230Three8, Volt230Three9, Volt230Three10, Volt230Three11, Volt4600, Volt4601, Volt4602, Volt4603, Volt4604, Volt4605, Volt4606, Volt4607, Volt4608, Volt4609, Volt46010, Volt46011)
    VALUES ('ST23-A/SD5', 'ST23-A', 'SD5', 0.0, 0.0, 0.0, -5.76, 144.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, -5.76, 144.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, -5.76, 144.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, -5.76, 144.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0, 0.0);
INSERT INTO DMD (DriveCombo, Motor, Drive, Volt1150, Volt1151, Volt1152, Volt1153, Volt1154, Volt1155, Volt1156, Volt1157, Volt1158, Volt1159, Volt11510, Volt11511, Volt230Single0, Volt230Single1, Volt230Single2, Volt230Single3, Volt230Single4, Volt230Single5, Volt230Single6, Volt230Single7, Volt230Single8, Volt230Single9, Volt230Single10, Volt230Single11, Volt230Three0, Volt230Three1, Volt230Three2, Volt230Three3, Volt230Three4, Volt230Three5, Volt230Three6, Volt230Three7, Volt230Three8, Volt230Three9, Volt230Three10, Volt230Three11, Volt4600, Volt4601, Volt4602, Volt4603, Volt4604, Volt4605, Volt4606, Volt4607, Volt4608, Volt4609, Volt46010, Volt46011)
    VALUES ('ACS17-SN/INT', 'ACS17-SN', 'INT', 0.0, 3.0, 600.0, -0.0025, 4.5, 0.0, 2.5, 600.0, -0.002083, 3.75, 0.0, 1800.0, 0.0, 3.0, 600.0, -0.0025, 4.5, 0.0, 2.5, 600.0, -0.002083, 3.75, 0.0, 1800.0, 0.0, 3.0, 600.0, -0.0025, 4.5, 0.0, 2.5, 600.0, -0.002083, 3.75, 0.0, 1800.0, 0.0, 3.0, 600.0, -0.0025, 4.5, 0.0, 2.5, 600.0, -0.002083, 3.75, 0.0, 1800.0);
INSERT INTO DMD (DriveCombo, Motor, Drive, Volt1150, Volt1151, Volt1152, Volt1153, Volt1154, Volt1155, Volt1156, Volt1157, Volt1158, Volt1159, Volt11510, Volt11511, Volt230Single0, Volt230Single1, Volt230Single2, Volt230Single3, Volt230Single4, Volt230Single5, Volt230Single6, Volt230Single7, Volt230Single8, Volt230Single9, Volt230Single10, Volt230Single11, Volt230Three0, Volt230Three1, Volt230Three2, Volt230Three3, Volt230Three4, Volt230Three5, Volt230Three6, Volt230Three7, Volt230Three8, Volt230Three9, Volt230Three10, Volt230Three11, Volt4600, Volt4601, Volt4602, Volt4603, Volt4604, Volt4605, Volt4606, Volt4607, Volt4608, Volt4609, Volt46010, Volt46011)
    VALUES ('ACS17-BNM/INT', 'ACS17-BNM', 'INT', 0.0, 3.0, 600.0, -0.0025, 4.5, 0.0, 2.5, 600.0, -0.002083, 3.75, 0.0, 1800.0, 0.0, 3.0, 600.0, -0.0025, 4.5, 0.0, 2.5, 600.0, -0.002083, 3.75, 0.0, 1800.0, 0.0, 3.0, 600.0, -0.0025, 4.5, 0.0, 2.5, 600.0, -0.002083, 3.75, 0.0, 1800.0, 0.0, 3.0, 600.0, -0.0025, 4.5, 0.0, 2.5, 600.0, -0.002083, 3.75, 0.0, 1800.0);
INSERT INTO DMD (DriveCombo, Motor, Drive, Volt1150, Volt1151, Volt1152, Volt1153, Volt1154, Volt1155, Volt1156, Volt1157, Volt1158, Volt1159, Volt11510, Volt11511, Volt230Single0, Volt230Single1, Volt230Single2, Volt230Single3, Volt230Single4, Volt230Single5, Volt230Single6, Volt230Single7, Volt230Single8, Volt230Single9, Volt230Single10, Volt230Single11, Volt230Three0, Volt230Three1, Volt230Three2, Volt230Three3, Volt230Three4, Volt230Three5, Volt230Three6, Volt230Three7, Volt230Three8, Volt230Three9, Volt230Three10, Volt230Three11, Volt4600, Volt4601, Volt4602, Volt4603, Volt4604, Volt4605, Volt4606, Volt4607, Volt4608, Volt4609, Volt46010, Volt46011)
    VALUES ('ICR23-A/INT', 'ICR23-A', 'INT', 0.0, 15.0, 2000.0, -0.015, 45.0, 0.0, 6.0, 2500.0, -0.012, 36.0, 0.0, 3000.0, 0.0, 15.0, 2000.0, -0.015, 45.0, 0.0, 6.0, 2500.0, -0.012, 36.0, 0.0, 3000.0, 0.0, 15.0, 2000.0, -0.015, 45.0, 0.0, 6.0, 2500.0, -0.012, 36.0, 0.0, 3000.0, 0.0, 15.0, 2000.0, -0.015, 45.0, 0.0, 6.0, 2500.0, -0.012, 36.0, 0.0, 3000.0);
INSERT INTO DMD (DriveCombo, Motor, Drive, Volt1150, Volt1151, Volt1152, Volt1153, Volt1154, Volt1155, Volt1156, Volt1157, Volt1158, Volt1159, Volt11510, Volt11511, Volt230Single0, Volt230Single1, Volt230Single2, Volt230Single3, Volt230Single4, Volt230Single5, Volt230Single6, Volt230Single7, Volt230Single8, Volt230Single9, Volt230Single10, Volt230Single11, Volt230Three0, Volt230Three1, Volt230Three2, Volt230Three3, Volt230Three4, Volt230Three5, Volt230Three6, Volt230Three7, Volt230Three8, Volt230Three9, Volt230Three10, Volt230Three11, Volt4600, Volt4601, Volt4602, Volt4603, Volt4604, Volt4605, Volt4606, Volt4607, Volt4608, Volt4609, Volt46010, Volt46011)
    VALUES ('ICM23-A/INT', 'ICM23-A', 'INT', 0.0, 15.0, 2000.0, -0.015, 45.0, 0.0, 6.0, 2500.0, -0.012, 36.0, 0.0, 3000.0, 0.0, 15.0, 2000.0, -0.015, 45.0, 0.0, 6.0, 2500.0, -0.012, 36.0, 0.0, 3000.0, 0.0, 15.0, 2000.0, -0.015, 45.0, 0.0, 6.0, 2500.0, -0.012, 36.0, 0.0, 3000.0, 0.0, 15.0, 2000.0, -0.015, 45.0, 0.0, 6.0, 2500.0, -0.012, 36.0, 0.0, 3000.0);
INSERT INTO DMD (DriveCombo, Motor, Drive, Volt1150, Volt1151, Volt1152, Volt1153, Volt1154, Volt1155, Volt1156, Volt1157, Volt1158, Volt1159, Volt11510, Volt11511, Volt230Single0, Volt230Single1, Volt230Single2, Volt230Single3, Volt230Single4, Volt230Single5, Volt230Single6, Volt230Single7, Volt230Single8, Volt230Single9, Volt230Single10, Volt230Single11, Volt230Three0, Volt230Three1, Volt230Three2, Volt230Three3, Volt230Three4, Volt230Three5, Volt230Three6, Volt230Three7, Volt230Three8, Volt230Three9, Volt230Three10, Volt230Three11, Volt4600, Volt4601, Volt4602, Volt4603, Volt4604, Volt4605, Volt4606, Volt4607, Volt4608, Volt4609, Volt46010, Volt46011)
    VALUES ('IMA33BN05MV23', 'MV23', 'INT', 0.0, 18.0, 2000.0, -0.018, 54.0, 0.0, 6.0, 2500.0, -0.012, 36.0, 0.0, 3000.0, 0.0, 18.0, 2000.0, -0.018, 54.0, 0.0, 6.0, 2500.0, -0.012, 36.0, 0.0, 3000.0, 0.0, 18.0, 2000.0, -0.018, 54.0, 0.0, 6.0, 2500.0, -0.012, 36.0, 0.0, 3000.0, 0.0, 18.0, 2000.0, -0.018, 54.0, 0.0, 6.0, 2500.0, -0.012, 36.0, 0.0, 3000.0);
INSERT INTO DMD (DriveCombo, Motor, Drive, Volt1150, Volt1151, Volt1152, Volt1153, Volt1154, Volt1155, Volt1156, Volt1157, Volt1158, Volt1159, Volt11510, Volt11511, Volt230Single0, Volt230Single1, Volt230Single2, Volt230Single3, Volt230Single4, Volt230Single5, Volt230Single6, Volt230Single7, Volt230Single8, Volt230Single9, Volt230Single10, Volt230Single11, Volt230Three0, Volt230Three1, Volt230Three2, Volt230Three3, Volt230Three4, Volt230Three5, Volt230Three6, Volt230Three7, Volt230Three8, Volt230Three9, Volt230Three10, Volt230Three11, Volt4600, Volt4601, Volt4602, Volt4603, Volt4604, Volt4605, Volt4606, Volt4607, Volt4608, Volt4609, Volt46010, Volt46011)
    VALUES ('IMA33BN10MV23', 'MV23', 'INT', 0.0, 18.0, 2000.0, -0.018, 54.0, 0.0, 6.0, 2500.0, -0.012, 36.0, 0.0, 3000.0, 0.0, 18.0, 2000.0, -0.018, 54.0, 0.0, 6.0, 2500.0, -0.012, 36.0, 0.0, 3000.0, 0.0, 18.0, 2000.0, -0.018, 54.0, 0.0, 6.0, 2500.0, -0.012, 36.0, 0.0, 3000.0, 0.0, 18.0, 2000.0, -0.018, 54.0, 0.0, 6.0, 2500.0, -0.012, 36.0, 0.0, 3000.0);
INSERT INTO DMD (DriveCombo, Motor, Drive, Volt1150, Volt1151, Volt1152, Volt1153, Volt1154, Volt1155, Volt1156, Volt1157, Volt1158, Volt1159, Volt11510, Volt11511, Volt230Single0, Volt230Single1, Volt230Single2, Volt230Single3, Volt230Single4, Volt230Single5, Volt230Single6, Volt230Single7, Volt230Single8, Volt230Single9, Volt230Single10, Volt230Single11, Volt230Three0, Volt230Three1, Volt230Three2, Volt230Three3, Volt230Three4, Volt230Three5, Volt230Three6, Volt230Three7, Volt230Three8, Volt230Three9, Volt230Three10, Volt230Three11, Volt4600, Volt4601, Volt4602, Volt4603, Volt4604, Volt4605, Volt4606, Volt4607, Volt4608, Volt4609, Volt46010, Volt46011)
    VALUES ('IMA44BN05MV43', 'MV43', 'INT', 0.0, 60.0, 2000.0, -0.06, 180.0, 0.0, 20.0, 2500.0, -0.04, 120.0, 0.0, 3000.0, 0.0, 60.0, 2000.0, -0.06, 180.0, 0.0, 20.0, 2500.0, -0.04, 120.0, 0.0, 3000.0, 0.0, 60.0, 2000.0, -0.06, 180.0, 0.0, 20.0, 2500.0, -0.04, 120.0, 0.0, 3000.0, 0.0, 60.0, 2000.0, -0.06, 180.0, 0.0, 20.0, 2500.0, -0.04, 120.0, 0.0, 3000.0);
INSERT INTO DMD (DriveCombo, Motor, Drive, Volt1150, Volt1151, Volt1152, Volt1153, Volt1154, Volt1155, Volt1156, Volt1157, Volt1158, Volt1159, Volt11510, Volt11511, Volt230Single0, Volt230Single1, Volt230Single2, Volt230Single3, Volt230Single4, Volt230Single5, Volt230Single6, Volt230Single7, Volt230Single8, Volt230Single9, Volt230Single10, Volt230Single11, Volt230Three0, Volt230Three1, Volt230Three2, Volt230Three3, Volt230Three4, Volt230Three5, Volt230Three6, Volt230Three7, Volt230Three8, Volt230Three9, Volt230Three10, Volt230Three11, Volt4600, Volt4601, Volt4602, Volt4603, Volt4604, Volt4605, Volt4606, Volt4607, Volt4608, Volt4609, Volt46010, Volt46011)
    VALUES ('IMA44BN10MV43', 'MV43', 'INT', 0.0, 60.0, 2000.0, -0.06, 180.0, 0.0, 20.0, 2500.0, -0.04, 120.0, 0.0, 3000.0, 0.0, 60.0, 2000.0, -0.06, 180.0, 0.0, 20.0, 2500.0, -0.04, 120.0, 0.0, 3000.0, 0.0, 60.0, 2000.0, -0.06, 180.0, 0.0, 20.0, 2500.0, -0.04, 120.0, 0.0, 3000.0, 0.0, 60.0, 2000.0, -0.06, 180.0, 0.0, 20.0, 2500.0, -0.04, 120.0, 0.0, 3000.0);

-- motor mounts and reductions (ReductionData): Families lists the families served; Inline rows match the motor by
-- Series = NEMA and InputShaft = shaft diameter (Series 0: any motor); Reverse Parallel rows match the actuator Series.
-- Inertia lb-in^2 at the input, Weight lb, MaxSpeed rpm
CREATE TABLE RD (
    Option_Renamed TEXT,
    Families TEXT,
    Series INTEGER,
    InputShaft REAL,
    Mount TEXT,
    Reduction REAL,
    Effeciency REAL,
    Weight REAL,
    Inertia REAL,
    MaxSpeed REAL
);
INSERT INTO RD (Option_Renamed, Families, Series, InputShaft, Mount, Reduction, Effeciency, Weight, Inertia, MaxSpeed)
    VALUES ('LMI', 'BCS BCW B3S B3W B3SD B3WD SLS SLW TKS TKB MXEP MXBP MXES MXBU RSA GSA IMA ICR ERD', 0, 0.0, 'Inline', 1.0, 0.98, 0.4, 0.002, 6000.0);
INSERT INTO RD (Option_Renamed, Families, Series, InputShaft, Mount, Reduction, Effeciency, Weight, Inertia, MaxSpeed)
    VALUES ('GH05', 'BCS BCW B3S B3W B3SD B3WD SLS SLW TKS TKB MXEP MXBP MXES MXBU RSA GSA', 23, 0.375, 'Inline', 5.0, 0.9, 2.0, 0.02, 5000.0);
INSERT INTO RD (Option_Renamed, Families, Series, InputShaft, Mount, Reduction, Effeciency, Weight, Inertia, MaxSpeed)
    VALUES ('GH05', 'BCS BCW B3S B3W B3SD B3WD SLS SLW TKS TKB MXEP MXBP MXES MXBU RSA GSA', 34, 0.5, 'Inline', 5.0, 0.9, 4.5, 0.08, 4000.0);
INSERT INTO RD (Option_Renamed, Families, Series, InputShaft, Mount, Reduction, Effeciency, Weight, Inertia, MaxSpeed)
    VALUES ('RP1', 'BCS B3S B3SD SLS', 10, 0.0, 'Reverse Parallel', 1.0, 0.92, 0.8, 0.012, 4000.0);
INSERT INTO RD (Option_Renamed, Families, Series, InputShaft, Mount, Reduction, Effeciency, Weight, Inertia, MaxSpeed)
    VALUES ('RP1', 'BCS B3S B3SD SLS TKS MXEP MXES', 15, 0.0, 'Reverse Parallel', 1.0, 0.92, 1.2, 0.02, 4000.0);
INSERT INTO RD (Option_Renamed, Families, Series, InputShaft, Mount, Reduction, Effeciency, Weight, Inertia, MaxSpeed)
    VALUES ('RP1', 'TKS MXEP MXES', 25, 0.0, 'Reverse Parallel', 1.0, 0.92, 1.2, 0.02, 4000.0);
INSERT INTO RD (Option_Renamed, Families, Series, InputShaft, Mount, Reduction, Effeciency, Weight, Inertia, MaxSpeed)
    VALUES ('RP1', 'RSA GSA', 24, 0.0, 'Reverse Parallel', 1.0, 0.92, 1.2, 0.02, 4000.0);
INSERT INTO RD (Option_Renamed, Families, Series, InputShaft, Mount, Reduction, Effeciency, Weight, Inertia, MaxSpeed)
    VALUES ('RP1', 'B3SD', 20, 0.0, 'Reverse Parallel', 1.0, 0.92, 1.6, 0.03, 4000.0);
INSERT INTO RD (Option_Renamed, Families, Series, InputShaft, Mount, Reduction, Effeciency, Weight, Inertia, MaxSpeed)
    VALUES ('RP1', 'MXEP MXES', 32, 0.0, 'Reverse Parallel', 1.0, 0.92, 1.6, 0.03, 4000.0);
INSERT INTO RD (Option_Renamed, Families, Series, InputShaft, Mount, Reduction, Effeciency, Weight, Inertia, MaxSpeed)
    VALUES ('RP1', 'TKS', 50, 0.0, 'Reverse Parallel', 1.0, 0.92, 2.5, 0.06, 3500.0);
INSERT INTO RD (Option_Renamed, Families, Series, InputShaft, Mount, Reduction, Effeciency, Weight, Inertia, MaxSpeed)
    VALUES ('RP2', 'ICR', 20, 0.0, 'Reverse Parallel', 2.0, 0.9, 1.0, 0.015, 4000.0);

-- brakes (BrakeData), matched to a motor by NEMA and shaft diameter: HoldingTorque lb-in, Weight lb, Inertia lb-in^2
CREATE TABLE BKD (
    Nema INTEGER,
    ShaftDia REAL,
    HoldingTorque REAL,
    Weight REAL,
    Inertia REAL
);
INSERT INTO BKD (Nema, ShaftDia, HoldingTorque, Weight, Inertia)
    VALUES (17, 0.25, 3.0, 0.4, 0.004);
INSERT INTO BKD (Nema, ShaftDia, HoldingTorque, Weight, Inertia)
    VALUES (17, 0.197, 3.0, 0.4, 0.004);
INSERT INTO BKD (Nema, ShaftDia, HoldingTorque, Weight, Inertia)
    VALUES (23, 0.375, 12.0, 0.9, 0.02);
INSERT INTO BKD (Nema, ShaftDia, HoldingTorque, Weight, Inertia)
    VALUES (23, 0.25, 8.0, 0.8, 0.015);
INSERT INTO BKD (Nema, ShaftDia, HoldingTorque, Weight, Inertia)
    VALUES (34, 0.5, 45.0, 2.0, 0.08);

-- continuous-duty limits (ContData) for screws with ContCalc: RMS thrust (lb) allowed against RMS speed (rpm):
-- a line up to FirstContBreak, then a second line (or Numerator / speed when its slope and intercept are 0) up to SecondContBreak
CREATE TABLE CONTD (
    ActuatorCombo TEXT,
    Actuator TEXT,
    Screw TEXT,
    FirstContSlope REAL,
    FirstContInt REAL,
    FirstContBreak REAL,
    SecondContSlope REAL,
    SecondContInt REAL,
    Numerator REAL,
    SecondContBreak REAL
);
INSERT INTO CONTD (ActuatorCombo, Actuator, Screw, FirstContSlope, FirstContInt, FirstContBreak, SecondContSlope, SecondContInt, Numerator, SecondContBreak)
    VALUES ('ICR20BN05', 'ICR20', 'BN05', 0.0, 250.0, 2500.0, 0.0, 0.0, 625000.0, 3000.0);

-- price list (PriceData); its rows are in prices.sql
CREATE TABLE PRD (
    Actuator TEXT,
    Option_Renamed TEXT,
    Price REAL,
    Description TEXT
);

-- inline couplers (LMIData.CouplerInlineData): torques lb-in, bores and shafts in, MaxRotational rpm, CouplerLength in;
-- GetCouplerTorque takes the smallest coupler whose motor-shaft and stub-shaft ranges hold the motor shaft and the screw's EndShaft
CREATE TABLE Couplers (
    CouplerName TEXT,
    Torque REAL,
    RevTorque REAL,
    BoreMin REAL,
    BoreMax REAL,
    MaxRotational REAL,
    CouplerLength REAL,
    MotorShaftMin REAL,
    MotorShaftMax REAL,
    StubShaftMin REAL,
    StubShaftMax REAL,
    StubShaft REAL
);
INSERT INTO Couplers (CouplerName, Torque, RevTorque, BoreMin, BoreMax, MaxRotational, CouplerLength, MotorShaftMin, MotorShaftMax, StubShaftMin, StubShaftMax, StubShaft)
    VALUES ('CPL-16', 8.0, 8.0, 0.156, 0.375, 8000.0, 1.0, 0.156, 0.375, 0.156, 0.375, 0.25);
INSERT INTO Couplers (CouplerName, Torque, RevTorque, BoreMin, BoreMax, MaxRotational, CouplerLength, MotorShaftMin, MotorShaftMax, StubShaftMin, StubShaftMax, StubShaft)
    VALUES ('CPL-25', 25.0, 25.0, 0.25, 0.5, 6000.0, 1.25, 0.25, 0.5, 0.25, 0.5, 0.375);
INSERT INTO Couplers (CouplerName, Torque, RevTorque, BoreMin, BoreMax, MaxRotational, CouplerLength, MotorShaftMin, MotorShaftMax, StubShaftMin, StubShaftMax, StubShaft)
    VALUES ('CPL-32', 60.0, 60.0, 0.375, 0.625, 5000.0, 1.5, 0.375, 0.625, 0.375, 0.625, 0.5);
