-- The Cars database: the table that CarSizeTableAdapter loads and saves.
CREATE TABLE dbo.CarSize (
    Size nvarchar(50) NULL,
    SizeCode nvarchar(2) NOT NULL PRIMARY KEY,
    DailyRate float NULL,
    MileageRate float NULL
);
