-- Schema of the program's rate tables (average prime offer rates), data/SecuritiesTable.sdf.
-- One row per table, week and loan term: FixedRate 'Y' for the fixed-rate table, 'N' for the
-- adjustable-rate table; WeekStart the first day of the week the rates apply to (yyyy-MM-dd);
-- Term the loan term in years (1..50); Rate the rate in percent.

CREATE TABLE RateTable (
    FixedRate NVARCHAR(1) NOT NULL,
    WeekStart NVARCHAR(10) NOT NULL,
    Term INTEGER NOT NULL,
    Rate REAL NOT NULL
);
