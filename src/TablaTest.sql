CREATE TABLE dbo.TablaTest (
    id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    testField nvarchar(10) NULL,
    testColumn decimal(18, 2) NULL
);
