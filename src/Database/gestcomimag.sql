-- Schema of the catalog gestcomimag (T-SQL).
-- Article pictures
CREATE TABLE dbo.artimag (cod varchar(30) NOT NULL, pic varbinary(max), PRIMARY KEY (cod));
