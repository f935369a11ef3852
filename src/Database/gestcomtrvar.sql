-- Schema of the catalog gestcomtrvar (T-SQL): work tables of the statement and its prints.
-- Statement lines per user
CREATE TABLE dbo.regltrv (ctr int IDENTITY(1,1) NOT NULL, indic int, utl varchar(20), client varchar(20), nclient varchar(100), adr varchar(200),
  flg varchar(10), datf datetime, numf int, ser varchar(10), libf varchar(300), ttcf decimal(18,3), regf decimal(18,3), ech datetime,
  ctr1 int, sld decimal(18,3));
-- Term-invoice print, one row per delivery note
CREATE TABLE dbo.efacterm (pgm varchar(50), utl varchar(20), clif varchar(20), nclif varchar(100), adrf varchar(200), codetvaf varchar(30),
  ser varchar(10), numf int, datf datetime, bl int, fl varchar(5), dat datetime, lib varchar(50), htva decimal(18,3), tvaf decimal(18,3),
  ttc decimal(18,3), remexp decimal(18,3), remexpm decimal(18,3), remise decimal(18,3), nethtva decimal(18,3), tottva decimal(18,3),
  totttc decimal(18,3), tothtva decimal(18,3), fdc decimal(18,3), mntr decimal(18,3), tim decimal(18,3), cl varchar(500),
  ttva1 decimal(18,3), btva1 decimal(18,3), mtva1 decimal(18,3), ttva2 decimal(18,3), btva2 decimal(18,3), mtva2 decimal(18,3),
  ttva3 decimal(18,3), btva3 decimal(18,3), mtva3 decimal(18,3), ttva4 decimal(18,3), btva4 decimal(18,3), mtva4 decimal(18,3),
  ttva5 decimal(18,3), btva5 decimal(18,3), mtva5 decimal(18,3), ttva6 decimal(18,3), btva6 decimal(18,3), mtva6 decimal(18,3));
-- Term-invoice print, article lines
CREATE TABLE dbo.efacterm1 (pgm varchar(50), utl varchar(20), ser varchar(10), numf int, bl int, fl varchar(5), inddf int, artdf varchar(30),
  clidf varchar(20), datdf datetime, libdf varchar(200), unidf varchar(10), fdcdf decimal(18,3), tvadf decimal(18,3), qtedf decimal(18,3),
  prxhtvdf decimal(18,3), prxttcdf decimal(18,3), remdf decimal(18,3), tothtv decimal(18,3), oqte varchar(20), txt1 varchar(100));
-- VAT breakdown per rate
CREATE TABLE dbo.etvafct (pgm varchar(50), flg varchar(10), numf int, ser varchar(10), utl varchar(20), ttva decimal(18,3), btva decimal(18,3),
  mtva decimal(18,3), remise decimal(18,3), fdc decimal(18,3), htvaf decimal(18,3), remexpm decimal(18,3), tvaf decimal(18,3));
