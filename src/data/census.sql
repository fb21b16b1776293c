-- Schema of the census database data/CENSUS.sdf (MSA/MD, state, county and tract codes by year).
-- No rows are shipped: the lender loads the year's census data.

CREATE TABLE MSA (
    MSA_Code NVARCHAR(5) NOT NULL,
    MSA_Name NVARCHAR(100),
    Year NVARCHAR(4) NOT NULL
);

CREATE TABLE State (
    State_Code NVARCHAR(2) NOT NULL,
    State_Name NVARCHAR(50),
    State_Abbr NVARCHAR(2),
    Year NVARCHAR(4) NOT NULL
);

CREATE TABLE County (
    State_Code NVARCHAR(2) NOT NULL,
    County_Code NVARCHAR(3) NOT NULL,
    County_Name NVARCHAR(100),
    Year NVARCHAR(4) NOT NULL
);

-- Which county lies in which MSA/MD ("00000" when in none), with the names.
CREATE TABLE StateCountyMSANames (
    Year NVARCHAR(4) NOT NULL,
    State_Code NVARCHAR(2) NOT NULL,
    County_Code NVARCHAR(3) NOT NULL,
    MSA_Code NVARCHAR(5) NOT NULL,
    County_Name NVARCHAR(100),
    MSA_Name NVARCHAR(100)
);

-- The tracts of each county by its MSA/MD ("00000" when in none); tract "0" where a loan may give NA.
CREATE TABLE Census (
    Year NVARCHAR(4) NOT NULL,
    State_Code NVARCHAR(2) NOT NULL,
    County_Code NVARCHAR(3) NOT NULL,
    MSA_Code NVARCHAR(5) NOT NULL,
    Tract_Code NVARCHAR(7) NOT NULL
);

-- A county in no MSA/MD is loaded under "00000", which the loan screen and Batch MSA/MD look up;
-- batch edit looks it up under "0": each such row is kept under "0" as well.
CREATE TRIGGER StateCountyNotInMSA AFTER INSERT ON StateCountyMSANames WHEN new.MSA_Code = '00000'
BEGIN
    INSERT INTO StateCountyMSANames VALUES (new.Year, new.State_Code, new.County_Code, '0', new.County_Name, new.MSA_Name);
END;

CREATE TRIGGER CensusNotInMSA AFTER INSERT ON Census WHEN new.MSA_Code = '00000'
BEGIN
    INSERT INTO Census VALUES (new.Year, new.State_Code, new.County_Code, '0', new.Tract_Code);
END;
