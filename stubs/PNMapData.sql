-- Stand-in for the old chart system's mapping table, which that system owns. The column order
-- matters: frmCheck reads Cells(0), (1), (2) of its select * as registration number, chart
-- number and name.
CREATE TABLE IF NOT EXISTS _PNMapData (
    OldChtNo VARCHAR(20) NOT NULL,
    NewChtNo VARCHAR(20) NOT NULL,
    PatientNm VARCHAR(50) NOT NULL
);
