-- dbLMISizing: the inline motor mount data that InLineSizing reads into LMIData's MSD, CSD, SSD and
-- ASM, to fit a customer's own motor to the chosen actuator. One table per structure of LMIData.vb,
-- named as the structure; columns are named as its fields. Units: inches, lb-in (torque), rpm.

-- MSD: motor frames with a known face. BoltCircle, PilotCircle and ShaftDiameter identify a frame;
-- Bolt is the mounting bolt, PilotHeight the pilot's depth.
CREATE TABLE MotorInlineData (
  MotorName TEXT, BoltCircle REAL, PilotCircle REAL, ShaftDiameter REAL, ShaftLength REAL, Bolt TEXT,
  WidthFace REAL, PilotHeight REAL, MotorLength REAL, WidthKey REAL, LengthKey REAL, Flange REAL);
INSERT INTO MotorInlineData VALUES ('N17', 1.725, 0.866, 0.197, 0.940, 'M3', 1.670, 0.080, 1.890, 0, 0, 0.250);
INSERT INTO MotorInlineData VALUES ('N23', 2.625, 1.500, 0.250, 0.810, '#10-24', 2.250, 0.062, 2.990, 0, 0, 0.300);
INSERT INTO MotorInlineData VALUES ('N34', 3.875, 2.875, 0.500, 1.250, '1/4-20', 3.390, 0.062, 4.650, 0.125, 0.900, 0.400);
INSERT INTO MotorInlineData VALUES ('S60', 2.756, 1.969, 0.551, 1.181, 'M5', 2.362, 0.118, 4.330, 0.197, 0.984, 0.315);
INSERT INTO MotorInlineData VALUES ('S80', 3.543, 2.756, 0.748, 1.575, 'M6', 3.150, 0.118, 5.120, 0.236, 1.260, 0.394);

-- CSD: inline couplers. Torque and RevTorque (reverse) are the ratings the peak torque must stay
-- under, MaxRotational the top speed. BoreMin..BoreMax is the motor shaft diameter the motor hub
-- takes, StubShaftMin..StubShaftMax the actuator stub shaft diameter the other hub takes;
-- MotorShaftMin..MotorShaftMax is the motor shaft length it engages, StubShaft the stub length.
CREATE TABLE CouplerInlineData (
  CouplerName TEXT, Torque REAL, RevTorque REAL, BoreMin REAL, BoreMax REAL, MaxRotational REAL,
  CouplerLength REAL, MotorShaftMin REAL, MotorShaftMax REAL, StubShaftMin REAL, StubShaftMax REAL,
  StubShaft REAL);
INSERT INTO CouplerInlineData VALUES ('CPL16', 25, 20, 0.125, 0.375, 10000, 0.900, 0.50, 1.00, 0.250, 0.375, 0.45);
INSERT INTO CouplerInlineData VALUES ('CPL25', 70, 60, 0.188, 0.500, 8000, 1.250, 0.60, 1.40, 0.375, 0.625, 0.60);
INSERT INTO CouplerInlineData VALUES ('CPL32', 160, 140, 0.250, 0.750, 6000, 1.500, 0.80, 1.80, 0.500, 0.750, 0.75);
INSERT INTO CouplerInlineData VALUES ('CPL40', 320, 280, 0.375, 1.000, 5000, 1.900, 1.00, 2.20, 0.625, 1.000, 0.90);

-- SSD: the adapter (spacer) that puts a motor face on an actuator family (ForWhat). It takes bolt
-- circles and pilots within the ranges and motor shafts MinLength..MaxLength long, each within
-- Deviance; StubShaft is the family's input shaft diameter, Bore the adapter's clear bore.
CREATE TABLE SpacerInlineData (
  ForWhat TEXT, BoltCircleMin REAL, BoltCircleMax REAL, PilotMin REAL, PilotMax REAL, StubShaft REAL,
  MinLength REAL, MaxLength REAL, Bore REAL, PartNumber TEXT, Deviance REAL);
INSERT INTO SpacerInlineData VALUES ('RSA', 2.00, 4.00, 1.00, 3.00, 0.500, 0.50, 1.60, 1.75, 'LMA-RSA-1', 0.010);
INSERT INTO SpacerInlineData VALUES ('GSA', 2.00, 4.00, 1.00, 3.00, 0.500, 0.50, 1.60, 1.75, 'LMA-GSA-1', 0.010);
INSERT INTO SpacerInlineData VALUES ('IMA', 2.75, 5.00, 1.75, 4.00, 0.750, 0.80, 2.00, 2.50, 'LMA-IMA-1', 0.010);
INSERT INTO SpacerInlineData VALUES ('ERD', 2.00, 4.00, 1.00, 3.00, 0.500, 0.50, 1.60, 1.75, 'LMA-ERD-1', 0.010);
INSERT INTO SpacerInlineData VALUES ('BCS', 2.00, 3.50, 1.00, 2.50, 0.375, 0.50, 1.30, 1.50, 'LMA-BC-1', 0.010);
INSERT INTO SpacerInlineData VALUES ('BCW', 2.00, 3.50, 1.00, 2.50, 0.375, 0.50, 1.30, 1.50, 'LMA-BC-1', 0.010);
INSERT INTO SpacerInlineData VALUES ('B3S', 2.50, 4.00, 1.40, 3.00, 0.500, 0.60, 1.60, 1.75, 'LMA-B3-1', 0.010);
INSERT INTO SpacerInlineData VALUES ('B3W', 2.50, 4.00, 1.40, 3.00, 0.500, 0.60, 1.60, 1.75, 'LMA-B3-1', 0.010);
INSERT INTO SpacerInlineData VALUES ('B3SD', 2.50, 4.00, 1.40, 3.00, 0.500, 0.60, 1.60, 1.75, 'LMA-B3-1', 0.010);
INSERT INTO SpacerInlineData VALUES ('B3WD', 2.50, 4.00, 1.40, 3.00, 0.500, 0.60, 1.60, 1.75, 'LMA-B3-1', 0.010);
INSERT INTO SpacerInlineData VALUES ('SLS', 2.00, 3.50, 1.00, 2.50, 0.375, 0.50, 1.30, 1.50, 'LMA-SL-1', 0.010);
INSERT INTO SpacerInlineData VALUES ('SLW', 2.00, 3.50, 1.00, 2.50, 0.375, 0.50, 1.30, 1.50, 'LMA-SL-1', 0.010);
INSERT INTO SpacerInlineData VALUES ('MXEP', 2.50, 3.60, 1.40, 2.80, 0.500, 0.60, 1.60, 1.75, 'LMA-MX-1', 0.010);
INSERT INTO SpacerInlineData VALUES ('MXES', 2.50, 3.60, 1.40, 2.80, 0.500, 0.60, 1.60, 1.75, 'LMA-MX-1', 0.010);
INSERT INTO SpacerInlineData VALUES ('MXBP', 2.50, 3.60, 1.40, 2.80, 0.500, 0.60, 1.60, 1.75, 'LMA-MX-1', 0.010);
INSERT INTO SpacerInlineData VALUES ('MXBU', 2.50, 3.60, 1.40, 2.80, 0.500, 0.60, 1.60, 1.75, 'LMA-MX-1', 0.010);

-- ASM: the motor frames with a standard inline mount on an actuator family (Actuator).
CREATE TABLE ActInlineMotor (Motor TEXT, Actuator TEXT);
INSERT INTO ActInlineMotor VALUES ('N23', 'RSA');
INSERT INTO ActInlineMotor VALUES ('N34', 'RSA');
INSERT INTO ActInlineMotor VALUES ('S60', 'RSA');
INSERT INTO ActInlineMotor VALUES ('N23', 'GSA');
INSERT INTO ActInlineMotor VALUES ('N34', 'GSA');
INSERT INTO ActInlineMotor VALUES ('S60', 'GSA');
INSERT INTO ActInlineMotor VALUES ('N34', 'IMA');
INSERT INTO ActInlineMotor VALUES ('S80', 'IMA');
INSERT INTO ActInlineMotor VALUES ('N23', 'ERD');
INSERT INTO ActInlineMotor VALUES ('S60', 'ERD');
INSERT INTO ActInlineMotor VALUES ('N23', 'BCS');
INSERT INTO ActInlineMotor VALUES ('N23', 'BCW');
INSERT INTO ActInlineMotor VALUES ('N23', 'B3S');
INSERT INTO ActInlineMotor VALUES ('N34', 'B3S');
INSERT INTO ActInlineMotor VALUES ('N23', 'B3W');
INSERT INTO ActInlineMotor VALUES ('N34', 'B3W');
INSERT INTO ActInlineMotor VALUES ('N23', 'SLS');
INSERT INTO ActInlineMotor VALUES ('N23', 'SLW');
INSERT INTO ActInlineMotor VALUES ('N23', 'MXEP');
INSERT INTO ActInlineMotor VALUES ('S60', 'MXEP');
INSERT INTO ActInlineMotor VALUES ('N23', 'MXES');
INSERT INTO ActInlineMotor VALUES ('S60', 'MXES');
