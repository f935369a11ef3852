-- Schema of the catalog gestcomar (T-SQL).
-- Company settings, one row
CREATE TABLE dbo.identificationentreprise (logo varbinary(max), fam varchar(20), timbre decimal(18,3), dtdent datetime, dtfent datetime, impc varchar(3));
-- Customers and their B2B logins
CREATE TABLE dbo.client (codecli varchar(20) NOT NULL, libcli varchar(100), adm varchar(50), pswd varchar(50), psswdc varchar(50),
  telcli varchar(30), adrcli varchar(200), prscli varchar(100), remcli decimal(18,3), tvacli varchar(30), PRIMARY KEY (codecli));
-- Article families
CREATE TABLE dbo.famille (codefamille varchar(20) NOT NULL, nomfamille varchar(100), b2B varchar(3), PRIMARY KEY (codefamille));
-- Articles
CREATE TABLE dbo.articles (cod varchar(30) NOT NULL, codefour varchar(30), nfam varchar(100), fam varchar(20), libf varchar(200),
  tva decimal(18,3), pvhtva decimal(18,3), pvttc decimal(18,3), prxs decimal(18,3), qtes decimal(18,3), stk decimal(18,3),
  stkmag decimal(18,3), pac decimal(18,3), dens decimal(18,3), uni varchar(10), b2B varchar(3), empl varchar(50), PRIMARY KEY (cod));
-- New-arrival catalogue
CREATE TABLE dbo.articlesb2b (artn varchar(30) NOT NULL, achi varchar(50));
-- Picture marker per article
CREATE TABLE dbo.artimag (cod varchar(30) NOT NULL, img varbinary(max), PRIMARY KEY (cod));
-- Equivalent articles
CREATE TABLE dbo.arteq (code varchar(30) NOT NULL, codee varchar(30) NOT NULL);
-- Other references
CREATE TABLE dbo.artref (cod varchar(30) NOT NULL, codeq varchar(50) NOT NULL);
-- Supplier references
CREATE TABLE dbo.artfrn (cod varchar(30) NOT NULL, codeq varchar(50) NOT NULL);
-- Customer discount per family
CREATE TABLE dbo.fremise (clirem varchar(20) NOT NULL, famrem varchar(20) NOT NULL, remise decimal(18,3), PRIMARY KEY (clirem, famrem));
-- Customer discount per article
CREATE TABLE dbo.fremiseart (clirem varchar(20) NOT NULL, artrem varchar(30) NOT NULL, remise decimal(18,3), PRIMARY KEY (clirem, artrem));
-- Payment types
CREATE TABLE dbo.types (type varchar(10) NOT NULL, ech varchar(3), PRIMARY KEY (type));
-- Basket headers (numfact 0 = open)
CREATE TABLE dbo.cmdeclipp (ser varchar(10) NOT NULL, numf int NOT NULL, datf datetime, datc datetime, clif varchar(20), nclif varchar(100),
  adrclif varchar(200), codtvaf varchar(30), uni varchar(10), flgf varchar(10), frmf varchar(3), utlc varchar(10), utlf varchar(10),
  vend varchar(10), nvend varchar(30), magf varchar(10), nmagf varchar(30), devclif varchar(10), remc decimal(18,3), coursf decimal(18,3),
  reglf decimal(18,3), rstf decimal(18,3), numfact int, htvaf decimal(18,3), tvaf decimal(18,3), timf decimal(18,3), ttcf decimal(18,3),
  remise decimal(18,3), remexp decimal(18,3), remexpm decimal(18,3), bashtva decimal(18,3), transfere varchar(3), flgtrf varchar(10),
  achi varchar(50), PRIMARY KEY (ser, numf));
-- Basket lines
CREATE TABLE dbo.dcmdeclipp (ser varchar(10) NOT NULL, numdf int NOT NULL, inddf int NOT NULL, magdf varchar(10), artdf varchar(30),
  libdf varchar(200), clidf varchar(20), datdf datetime, unidf varchar(10), univdf varchar(10), vend varchar(10), flgdf varchar(10),
  fdcdf decimal(18,3), tvadf decimal(18,3), qtedf decimal(18,3), qtedl decimal(18,3), prxhtvdf decimal(18,3), prxttcdf decimal(18,3),
  pacdf decimal(18,3), dens decimal(18,3), remdf decimal(18,3), tothtva decimal(18,3), prxttc decimal(18,3), prixpub decimal(18,3),
  lgf decimal(18,3), laf decimal(18,3), htf decimal(18,3), achi varchar(50), PRIMARY KEY (ser, numdf, inddf));
-- Confirmed order headers (catalogue, utlc 60)
CREATE TABLE dbo.cmdeclip (ser varchar(10) NOT NULL, numf int NOT NULL, datf datetime, datc datetime, clif varchar(20), nclif varchar(100),
  adrclif varchar(200), codtvaf varchar(30), uni varchar(10), flgf varchar(10), frmf varchar(3), utlc varchar(10), utlf varchar(10),
  vend varchar(10), nvend varchar(30), magf varchar(10), nmagf varchar(30), devclif varchar(10), remc decimal(18,3), coursf decimal(18,3),
  reglf decimal(18,3), rstf decimal(18,3), numfact int, htvaf decimal(18,3), tvaf decimal(18,3), timf decimal(18,3), ttcf decimal(18,3),
  remise decimal(18,3), remexp decimal(18,3), remexpm decimal(18,3), bashtva decimal(18,3), flgtrf varchar(10), ctrl varchar(3),
  chrg varchar(3), PRIMARY KEY (ser, numf));
-- Confirmed order lines (utlc 60)
CREATE TABLE dbo.dcmdeclip (ser varchar(10) NOT NULL, numdf int NOT NULL, inddf int NOT NULL, magdf varchar(10), artdf varchar(30),
  libdf varchar(200), clidf varchar(20), datdf datetime, unidf varchar(10), univdf varchar(10), vend varchar(10), flgdf varchar(10),
  fdcdf decimal(18,3), tvadf decimal(18,3), qtedf decimal(18,3), qtedl decimal(18,3), prxhtvdf decimal(18,3), prxttcdf decimal(18,3),
  pacdf decimal(18,3), dens decimal(18,3), remdf decimal(18,3), tothtva decimal(18,3), prxttc decimal(18,3), prixpub decimal(18,3),
  lgf decimal(18,3), laf decimal(18,3), htf decimal(18,3), PRIMARY KEY (ser, numdf, inddf));
-- Confirmed order headers (new arrivals, utlc 61)
CREATE TABLE dbo.cmdecli (ser varchar(10) NOT NULL, numf int NOT NULL, datf datetime, datc datetime, clif varchar(20), nclif varchar(100),
  uni varchar(10), flgf varchar(10), frmf varchar(3), utlc varchar(10), utlf varchar(10), vend varchar(10), nvend varchar(30),
  magf varchar(10), nmagf varchar(30), devclif varchar(10), remc decimal(18,3), coursf decimal(18,3), reglf decimal(18,3),
  rstf decimal(18,3), numfact int, achi varchar(50), htvaf decimal(18,3), tvaf decimal(18,3), ttcf decimal(18,3),
  remise decimal(18,3), bashtva decimal(18,3), adrclif varchar(200), codtvaf varchar(30), timf decimal(18,3), remexp decimal(18,3),
  remexpm decimal(18,3), PRIMARY KEY (ser, numf));
-- Confirmed order lines (utlc 61)
CREATE TABLE dbo.dcmdecli (ser varchar(10) NOT NULL, numdf int NOT NULL, inddf int NOT NULL, magdf varchar(10), artdf varchar(30),
  libdf varchar(200), clidf varchar(20), datdf datetime, unidf varchar(10), univdf varchar(10), vend varchar(10), flgdf varchar(10),
  fdcdf decimal(18,3), tvadf decimal(18,3), qtedf decimal(18,3), qtedl decimal(18,3), prxhtvdf decimal(18,3), prxttcdf decimal(18,3),
  pacdf decimal(18,3), dens decimal(18,3), remdf decimal(18,3), tothtva decimal(18,3), prxttc decimal(18,3), prixpub decimal(18,3),
  lgf decimal(18,3), laf decimal(18,3), htf decimal(18,3), achi varchar(50), PRIMARY KEY (ser, numdf, inddf));
-- Last numbers given
CREATE TABLE dbo.dernn (ser varchar(10) NOT NULL, cmdeclipp int, cmdeclip int, cmdecli int, PRIMARY KEY (ser));
-- Shipping slips
CREATE TABLE dbo.fenvoie (numf int, ser varchar(10), flg varchar(10), num varchar(20), dat datetime, clif varchar(20), nclif varchar(100),
  adrf varchar(200), telf varchar(30), quitf varchar(30), voif varchar(100));
-- Foreign invoice lines (only the flag is used)
CREATE TABLE dbo.dfactureetrg (frmdf varchar(3));
-- Sales documents (FC FP AV AD BL AL BP BS AS)
CREATE TABLE dbo.ventes (vent varchar(5), ser varchar(10), numf int, datf datetime, clif varchar(20), nclif varchar(100), adrclif varchar(200),
  codtvaf varchar(30), cmdf varchar(20), htvaf decimal(18,3), bashtva decimal(18,3), tvaf decimal(18,3), ttcf decimal(18,3),
  fdc decimal(18,3), mntr decimal(18,3), timf decimal(18,3), remise decimal(18,3), factc varchar(3));
-- Delivery note lines
CREATE TABLE dbo.dlivraison (ser varchar(10), numdf int, inddf int, artdf varchar(30), libdf varchar(200), clidf varchar(20), datdf datetime,
  unidf varchar(10), fdcdf decimal(18,3), tvadf decimal(18,3), qtedf decimal(18,3), prxhtvdf decimal(18,3), prxttcdf decimal(18,3),
  remdf decimal(18,3), tothtva decimal(18,3));
-- Delivery credit-note lines
CREATE TABLE dbo.davoirbl (ser varchar(10), numdf int, inddf int, artdf varchar(30), libdf varchar(200), clidf varchar(20), datdf datetime,
  unidf varchar(10), fdcdf decimal(18,3), tvadf decimal(18,3), qtedf decimal(18,3), prxhtvdf decimal(18,3), remdf decimal(18,3),
  tothtva decimal(18,3));
-- Term invoices
CREATE TABLE dbo.facterm (numftrm int, datftrm datetime, cliftrm varchar(20), ncliftrm varchar(100), adrftrm varchar(200),
  codtvaftrm varchar(30), numexo varchar(30), htvftrm decimal(18,3), tvaftrm decimal(18,3), timftrm decimal(18,3), ttcftrm decimal(18,3));
-- Delivery notes grouped in a term invoice
CREATE TABLE dbo.dfacterm (numdftrm int, ser varchar(10), factdftrm int, flagdftrm varchar(5), datfactdftrm datetime, htvdftrm decimal(18,3),
  tvadftrm decimal(18,3), ttcdftrm decimal(18,3));
-- Term invoices BP
CREATE TABLE dbo.factermc (numftrm int, datftrm datetime, cliftrm varchar(20), ttcftrm decimal(18,3));
CREATE TABLE dbo.dfactermc (ser varchar(10), factdftrm int, flagdftrm varchar(5));
-- Term invoices BS
CREATE TABLE dbo.facterms (numftrm int, datftrm datetime, cliftrm varchar(20), ttcftrm decimal(18,3));
CREATE TABLE dbo.dfacterms (ser varchar(10), factdftrm int, flagdftrm varchar(5));
-- Rebates
CREATE TABLE dbo.fristourne (clif varchar(20), ser varchar(10), numf int, datf datetime, libdf varchar(200), ttcf decimal(18,3));
-- Customer payments
CREATE TABLE dbo.dcaisse (clid varchar(20), nclid varchar(100), numd int, datd datetime, typd varchar(10), tird varchar(100), mntd decimal(18,3),
  chqd varchar(30), bnkd varchar(10), nbnkd varchar(100), echd datetime, verd varchar(3));
-- Payments against unpaid items
CREATE TABLE dbo.dcaissei (clid varchar(20), nclid varchar(100), numd int, datd datetime, typd varchar(10), tird varchar(100), mntd decimal(18,3),
  chqd varchar(30), bnkd varchar(10), nbnkd varchar(100), echd datetime, verd varchar(3));
-- Old payment schedule
CREATE TABLE dbo.echeancier (cli varchar(20), ncli varchar(100), typ varchar(10), tir varchar(100), mnt decimal(18,3), numchq varchar(30),
  bnk varchar(10), nbnk varchar(100), ech datetime, ver varchar(3));
-- Cash entries (withholdings)
CREATE TABLE dbo.caisseglo (clif varchar(20), num int, datr datetime, ret decimal(18,3));
-- Opening balances
CREATE TABLE dbo.anciensld (client varchar(20), indic int, dat datetime, lib varchar(100), mnt decimal(18,3));
-- Unpaid items
CREATE TABLE dbo.impayecli (frn varchar(20), indic int, dat datetime, lib varchar(100), mnt decimal(18,3));
