-- The performance database in its plainest working form: the tables and columns that the
-- takeoff and landing queries of frm_main.vb name. Its figures are sample figures for the
-- simulator, not taken from any flight manual. Outside Windows the stand-in in stubs/OleDb loads
-- this file in place of performance_database_v2.accdb. The queries match by equality, so every
-- value that the form accepts and sends has its row.

-- Every whole pressure altitude in feet from -3284 (-1240 ft at 1086 hPa) to 10000, the highest
-- ceiling, in bands of 2000 ft named by their top: PA0, PA2000, ..., PA10000.
CREATE TABLE tblPressureAltitude (txtPressureAltitudeID TEXT, intPressureAltitude INTEGER);
WITH RECURSIVE altitude(ft) AS (SELECT -3284 UNION ALL SELECT ft + 1 FROM altitude WHERE ft < 10000)
INSERT INTO tblPressureAltitude SELECT 'PA' || ((ft + 1999) / 2000 * 2000), ft FROM altitude;

-- For each type, flap setting and takeoff mode, the bands up to the type's ceiling (8000 ft for
-- the 170 and 175, which have no flap 3; 10000 ft for the 190 and 195) and every whole °C from
-- -40 to 52. The temperature range is ten times the band's number plus one for each 20 °C above -40.
CREATE TABLE tblStaticAirTemperatureRangeSelection (bytAircraftID INTEGER, lngFlapsID INTEGER, bytTakeOffModeID INTEGER,
    txtPressureAltitudeID TEXT, dblStaticAirTemperature_C REAL, bytStaticAirTemperatureRangeID INTEGER);
WITH RECURSIVE
    aircraft(id, ceiling) AS (VALUES (170, 8000), (175, 8000), (190, 10000), (195, 10000)),
    flaps(id) AS (VALUES (1), (2), (3), (4)),
    mode(id) AS (VALUES (1), (2)),
    band(top) AS (SELECT 0 UNION ALL SELECT top + 2000 FROM band WHERE top < 10000),
    temperature(c) AS (SELECT -40 UNION ALL SELECT c + 1 FROM temperature WHERE c < 52)
INSERT INTO tblStaticAirTemperatureRangeSelection
SELECT aircraft.id, flaps.id, mode.id, 'PA' || band.top, temperature.c, band.top / 2000 * 10 + (temperature.c + 40) / 20
FROM aircraft, flaps, mode, band, temperature
WHERE band.top <= aircraft.ceiling AND (flaps.id <> 3 OR aircraft.id >= 190);

-- For each type, flap setting, takeoff mode and temperature range, every weight that the form
-- snaps to: 500 kg steps for the 170 and 175, 1000 kg steps for the 190 and 195. VR rises with
-- weight; V1 is below it by the temperature's part of the range, V2 and VFS above it by the band's.
CREATE TABLE tblTakeOffSpeedSelection (bytAircraftID INTEGER, lngFlapsID INTEGER, bytTakeOffModeID INTEGER,
    bytStaticAirTemperatureRangeID INTEGER, dblWeight_kg REAL, dblV1 REAL, dblVR REAL, dblV2 REAL, dblVFS REAL);
WITH RECURSIVE
    aircraft(id, step, lightest, heaviest) AS (VALUES (170, 500, 24000, 37500), (175, 500, 24000, 39000), (190, 1000, 30000, 52000), (195, 1000, 30000, 52000)),
    range(aircraft, flaps, mode, id) AS (SELECT DISTINCT bytAircraftID, lngFlapsID, bytTakeOffModeID, bytStaticAirTemperatureRangeID FROM tblStaticAirTemperatureRangeSelection),
    weight(kg) AS (SELECT 24000 UNION ALL SELECT kg + 500 FROM weight WHERE kg < 52000),
    speed(aircraft, flaps, mode, range, kg, vr) AS (
        SELECT aircraft.id, range.flaps, range.mode, range.id, weight.kg, 100 + (weight.kg - 20000) * 22 / 10000 - 2 * range.flaps + 2 * (range.mode - 1)
        FROM aircraft JOIN range ON range.aircraft = aircraft.id JOIN weight ON weight.kg BETWEEN aircraft.lightest AND aircraft.heaviest
        WHERE weight.kg % aircraft.step = 0)
INSERT INTO tblTakeOffSpeedSelection
SELECT aircraft, flaps, mode, range, kg, vr - range % 10, vr, vr + 4 + range / 10, vr + 25 + range / 10 FROM speed;

-- For each type, without and with icing, every 1000 kg from the lightest to the heaviest landing
-- weight. VREF rises with weight, and icing adds 5 kts to every speed.
CREATE TABLE tblLandingSpeedSelection (bytAircraftID INTEGER, blnIcingConditions INTEGER, dblWeight_kg REAL, dblWeight_lb REAL,
    dblVAC_F2 REAL, dblVAC_F4 REAL, dblVFS REAL, dblVREF_F5 REAL, dblVREF_FF REAL);
WITH RECURSIVE
    aircraft(id, lightest, heaviest) AS (VALUES (170, 22000, 37000), (175, 21000, 38000), (190, 29000, 52000), (195, 28000, 52000)),
    icing(flag) AS (VALUES (0), (1)),
    weight(kg) AS (SELECT 21000 UNION ALL SELECT kg + 1000 FROM weight WHERE kg < 52000),
    speed(aircraft, icing, kg, vref) AS (
        SELECT aircraft.id, icing.flag, weight.kg, 95 + (weight.kg - 20000) * 16 / 10000 + 5 * icing.flag
        FROM aircraft JOIN weight ON weight.kg BETWEEN aircraft.lightest AND aircraft.heaviest, icing)
INSERT INTO tblLandingSpeedSelection
SELECT aircraft, icing, kg, ROUND(kg / 0.45359237), vref + 20, vref + 14, vref + 30, vref + 5, vref FROM speed;
