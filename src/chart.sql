-- The scanned-chart database's table: frmCheck looks patients up in it, and CheckChart tells by
-- personId whether a scanned chart exists.
CREATE TABLE IF NOT EXISTS chart (
    ptId VARCHAR(20) NOT NULL,
    personId VARCHAR(20) NOT NULL,
    ptName VARCHAR(50) NOT NULL
);
