-- datatest: the unit constants behind DataLookup.Lookfor(n) and the failure texts behind LookforString(n).

-- Lookfor keys (meanings from Common.vb): each Data is the factor the converter multiplies by, or divides by
-- where noted. Keys 2 to 6 are not read.
CREATE TABLE DataTable (
    ID INTEGER PRIMARY KEY,
    Data TEXT NOT NULL
);
INSERT INTO DataTable (ID, Data) VALUES (1, '9.80665');    -- gravity, m/s^2 (metric User.Gravity)
INSERT INTO DataTable (ID, Data) VALUES (7, '0.737562');   -- N-m to ft-lbf (NewtonMtoInLb then x 12)
INSERT INTO DataTable (ID, Data) VALUES (8, '14.5038');    -- bar to psi
INSERT INTO DataTable (ID, Data) VALUES (9, '25.4');       -- in to mm
INSERT INTO DataTable (ID, Data) VALUES (10, '0.0393701'); -- mm to in
INSERT INTO DataTable (ID, Data) VALUES (11, '0.112985');  -- in-lbf to N-m
INSERT INTO DataTable (ID, Data) VALUES (12, '28.3495');   -- oz to g
INSERT INTO DataTable (ID, Data) VALUES (13, '2.20462');   -- kg to lb
INSERT INTO DataTable (ID, Data) VALUES (14, '0.224809');  -- N to lbf
INSERT INTO DataTable (ID, Data) VALUES (15, '4.44822');   -- lbf to N
INSERT INTO DataTable (ID, Data) VALUES (16, '0.182901');  -- oz-in^2 to kg-cm^2
INSERT INTO DataTable (ID, Data) VALUES (17, '2.92640');   -- lb-in^2 to kg-cm^2
INSERT INTO DataTable (ID, Data) VALUES (18, '386.09');    -- weight to mass: divide by g in in/s^2
INSERT INTO DataTable (ID, Data) VALUES (19, '0.453592');  -- lb to kg
INSERT INTO DataTable (ID, Data) VALUES (20, '16.3871');   -- in^3 to cm^3
INSERT INTO DataTable (ID, Data) VALUES (21, '28316.8');   -- cubic feet to cubic centimetres (cfm to ccm)
INSERT INTO DataTable (ID, Data) VALUES (22, '63025');     -- hp = lb-in x rpm / 63025
INSERT INTO DataTable (ID, Data) VALUES (23, '745.7');     -- hp to W
INSERT INTO DataTable (ID, Data) VALUES (24, '0.0689476'); -- psi to bar

-- LookforString keys: 87-100 start each rodless candidate (InitializeElSA), 102-113 each rod candidate
-- (InitializeElRod: empty, a rod check that fails writes its own text, and ElWhyFailed lists only those).
CREATE TABLE ErrorTable (
    ID INTEGER PRIMARY KEY,
    String TEXT NOT NULL
);
INSERT INTO ErrorTable (ID, String) VALUES (87, 'Failed. Brake selected is rated for less dynamic torque than required by actuator and/or not set up to use em');
INSERT INTO ErrorTable (ID, String) VALUES (88, 'Failed. Required stroke is greater than actuator stroke.');
INSERT INTO ErrorTable (ID, String) VALUES (89, 'Failed. Torque Margin is less than required in cycle.');
INSERT INTO ErrorTable (ID, String) VALUES (90, 'Torque required is higher than actuator can handle.');
INSERT INTO ErrorTable (ID, String) VALUES (91, 'Torque output too low to move actuator.');
INSERT INTO ErrorTable (ID, String) VALUES (92, 'Nut strength exceeded.');
INSERT INTO ErrorTable (ID, String) VALUES (93, 'Thrust rating of actuator is exceeded.');
INSERT INTO ErrorTable (ID, String) VALUES (94, 'Moment X is too high. (Roll)');
INSERT INTO ErrorTable (ID, String) VALUES (95, 'Moment Y is too high. (Pitch)');
INSERT INTO ErrorTable (ID, String) VALUES (96, 'Moment Z is too high. (Yaw)');
INSERT INTO ErrorTable (ID, String) VALUES (97, 'Load Factor is unsatisfactory (greater than 1)');
INSERT INTO ErrorTable (ID, String) VALUES (98, 'Aux Carrier does not allow long enough extension.');
INSERT INTO ErrorTable (ID, String) VALUES (99, 'Load in Y is greater than actuator specs.');
INSERT INTO ErrorTable (ID, String) VALUES (100, 'Load in Z is greater than actuator specs.');
INSERT INTO ErrorTable (ID, String) VALUES (102, '');
INSERT INTO ErrorTable (ID, String) VALUES (103, '');
INSERT INTO ErrorTable (ID, String) VALUES (104, '');
INSERT INTO ErrorTable (ID, String) VALUES (105, '');
INSERT INTO ErrorTable (ID, String) VALUES (106, '');
INSERT INTO ErrorTable (ID, String) VALUES (107, '');
INSERT INTO ErrorTable (ID, String) VALUES (108, '');
INSERT INTO ErrorTable (ID, String) VALUES (109, '');
INSERT INTO ErrorTable (ID, String) VALUES (110, '');
INSERT INTO ErrorTable (ID, String) VALUES (111, '');
INSERT INTO ErrorTable (ID, String) VALUES (112, '');
INSERT INTO ErrorTable (ID, String) VALUES (113, '');
