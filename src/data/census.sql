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

-- Which county lies in which MSA/MD ("00000" when in none), with the names. MSA_Code is a
-- number, so a county in no MSA/MD is found under "00000" and under "0" (batch edit's code).
CREATE TABLE StateCountyMSANames (
    Year NVARCHAR(4) NOT NULL,
    State_Code NVARCHAR(2) NOT NULL,
    County_Code NVARCHAR(3) NOT NULL,
    MSA_Code NUMERIC(5) NOT NULL,
    County_Name NVARCHAR(100),
    MSA_Name NVARCHAR(100)
);

-- The tracts of each county by its MSA/MD (a number as above); tract "0" where a loan may give NA.
CREATE TABLE Census (
    Year NVARCHAR(4) NOT NULL,
    State_Code NVARCHAR(2) NOT NULL,
    County_Code NVARCHAR(3) NOT NULL,
    MSA_Code NUMERIC(5) NOT NULL,
    Tract_Code NVARCHAR(7) NOT NULL
);
