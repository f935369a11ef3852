-- Made-up sample data for the SQL Server stand-in (every name and number is fictional).
USE gestcomar;
INSERT INTO dbo.identificationentreprise (logo, fam, timbre, dtdent, dtfent, impc) VALUES (0x89504E470D0A1A0A0000000D494844520000001000000010080200000090916836000000164944415478DA6390B39946126218D530AA61F86A00002091F001E14C5BD10000000049454E44AE426082, 'FRE', 0.600, '2026-01-01', '2026-12-31', 'Non');
INSERT INTO dbo.client (codecli, libcli, adm, pswd, psswdc, telcli, adrcli, prscli, remcli, tvacli) VALUES
 ('C001', 'Garage Dupont et Fils', 'client.adm', 'pswd', NULL, '71 000 001', '12 rue des Lilas, Villeneuve', 'Jean Dupont', 2.000, '0001234A/M/000'),
 ('C002', 'Auto Service Lemoine', 'client.deux', 'pswd2', 'code2', '71 000 002', '5 avenue du Port, Bellerive', 'Marie Lemoine', 0.000, '0005678B/M/000');
INSERT INTO dbo.famille (codefamille, nomfamille, b2B) VALUES ('FRE', 'Freinage', 'Oui'), ('FIL', 'Filtration', 'Oui'), ('ECL', 'Eclairage', 'Oui'), ('ARC', 'Archives', 'Non');
INSERT INTO dbo.articles (cod, codefour, nfam, fam, libf, tva, pvhtva, pvttc, prxs, qtes, stk, stkmag, pac, dens, uni, b2B, empl) VALUES
 ('PF100', 'BRK-0986', 'Freinage', 'FRE', 'Plaquettes de frein avant', 19, 100.000, 119.000, 90.000, 10, 50, 10, 60.000, 1.200, 'PCE', 'Oui', 'A-01'),
 ('PF200', 'BRK-0987', 'Freinage', 'FRE', 'Plaquettes de frein arrière', 19, 100.000, 119.000, 0, 0, 20, 0, 60.000, 1.000, 'PCE', 'Oui', 'A-02'),
 ('DF300', 'DSQ-1200', 'Freinage', 'FRE', 'Disque de frein ventilé', 19, 50.000, 59.500, 45.000, 4, 8, 2, 30.000, 5.000, 'PCE', 'Oui', 'A-03'),
 ('DF310', 'DSQ-1210', 'Freinage', 'FRE', 'Disque de frein plein', 19, 40.000, 47.600, 0, 0, 0, 0, 25.000, 4.500, 'PCE', 'Oui', 'A-04'),
 ('KT950', 'KIT-0950', 'Freinage', 'FRE', 'Kit de distribution', 19, 150.000, 178.500, 0, 0, 6, 0, 90.000, 3.000, 'PCE', 'Non', 'A-09'),
 ('FH500', 'FLT-0500', 'Filtration', 'FIL', 'Filtre à huile', 7, 10.000, 10.700, 9.000, 20, 100, 20, 6.000, 0.300, 'PCE', 'Oui', 'B-01'),
 ('FA510', 'FLT-0510', 'Filtration', 'FIL', 'Filtre à air', 7, 5.000, 5.350, 0, 0, 40, 0, 3.000, 0.200, 'PCE', 'Oui', 'B-02'),
 ('FG520', 'FLT-0520', 'Filtration', 'FIL', 'Filtre à gasoil', 19, 20.000, 23.800, 0, 0, 15, 0, 12.000, 0.400, 'PCE', 'Oui', 'B-03'),
 ('AM700', 'LMP-H7', 'Eclairage', 'ECL', 'Ampoule H7 12V', 19, 5.000, 5.950, 4.000, 50, 200, 0, 2.000, 0.050, 'PCE', 'Oui', 'C-01'),
 ('PH710', 'LMP-PH1', 'Eclairage', 'ECL', 'Phare avant gauche', 19, 200.000, 238.000, 0, 0, 3, 1, 120.000, 2.500, 'PCE', 'Oui', 'C-02'),
 ('JT900', 'OLD-0900', 'Archives', 'ARC', 'Joint de culasse ancien', 19, 30.000, 35.700, 0, 0, 5, 0, 18.000, 0.500, 'PCE', 'Oui', 'Z-01'),
 ('XT800', 'JNT-0800', NULL, NULL, 'Joint torique', 19, 8.000, 9.520, 0, 0, 30, 0, 5.000, 0.100, 'PCE', 'Oui', 'D-01');
INSERT INTO dbo.articlesb2b (artn, achi) VALUES ('AM700', 'DOS-2026-01'), ('PH710', 'DOS-2026-01'), ('FG520', 'DOS-2026-02'), ('DF310', 'DOS-2026-02');
INSERT INTO dbo.artimag (cod, img) VALUES ('PF100', 0x01), ('PF200', NULL), ('DF300', 0x01), ('DF310', 0x01), ('FH500', 0x01), ('AM700', 0x01);
INSERT INTO dbo.arteq (code, codee) VALUES ('PF100', 'PF200'), ('PF200', 'PF100'), ('DF300', 'DF310'), ('DF310', 'DF300'), ('FG520', 'FH500');
INSERT INTO dbo.artref (cod, codeq) VALUES ('PF100', 'REF-PF-8899'), ('FH500', 'W712/75'), ('AM700', 'H7-55W');
INSERT INTO dbo.artfrn (cod, codeq) VALUES ('PF100', 'FRN-A100'), ('DF300', 'FRN-D300'), ('AM700', 'FRN-L700');
INSERT INTO dbo.fremise (clirem, famrem, remise) VALUES ('C001', 'FRE', 5.000), ('C002', 'FIL', 3.000);
INSERT INTO dbo.fremiseart (clirem, artrem, remise) VALUES ('C001', 'PF100', 3.000);
INSERT INTO dbo.types (type, ech) VALUES ('CHQ', 'Oui'), ('TRT', 'Oui'), ('ESP', 'Non'), ('VIR', 'Non');
INSERT INTO dbo.dernn (ser, cmdeclipp, cmdeclip, cmdecli) VALUES ('A', 2, 2, 1);
INSERT INTO dbo.cmdeclipp (ser, numf, datf, datc, clif, nclif, adrclif, codtvaf, uni, flgf, frmf, utlc, utlf, vend, nvend, magf, nmagf, devclif, remc, coursf, reglf, rstf, numfact, htvaf, tvaf, timf, ttcf, remise, remexp, remexpm, bashtva, transfere, flgtrf, achi) VALUES
 ('A', 1, '2026-06-01', '2026-06-01', 'C001', 'Garage Dupont et Fils', '12 rue des Lilas, Villeneuve', '0001234A/M/000', 'UV', 'CP', 'Non', '60', '60', '60', 'B2B', '001', 'MP', 'DT', 2, 1, 0, 0, 0, 269.400, 30.018, 0.600, 300.018, 10.600, 0, 0, 280.000, 'Non', NULL, NULL),
 ('A', 2, '2026-06-02', '2026-06-02', 'C001', 'Garage Dupont et Fils', '12 rue des Lilas, Villeneuve', '0001234A/M/000', 'UV', 'CP', 'Non', '61', '61', '61', 'B2B', '001', 'MP', 'DT', 2, 1, 0, 0, 0, 49.000, 9.310, 0.600, 58.910, 1.000, 0, 0, 50.000, 'Non', NULL, 'DOS-2026-01');
INSERT INTO dbo.dcmdeclipp (ser, numdf, inddf, magdf, artdf, libdf, clidf, datdf, unidf, univdf, vend, flgdf, fdcdf, tvadf, qtedf, qtedl, prxhtvdf, prxttcdf, pacdf, dens, remdf, tothtva, prxttc, prixpub, lgf, laf, htf, achi) VALUES
 ('A', 1, 1, '001', 'DF300', 'Disque de frein ventilé', 'C001', '2026-06-01', 'PCE', 'UV', '60', 'CP', 0, 19, 2, 0, 50.000, 59.500, 30.000, 5.000, 7, 93.000, 59.500, 50.000, 1, 1, 1, NULL),
 ('A', 1, 2, '001', 'FH500', 'Filtre à huile', 'C001', '2026-06-01', 'PCE', 'UV', '60', 'CP', 0, 7, 20, 0, 9.000, 9.630, 6.000, 0.300, 2, 176.400, 10.700, 10.000, 1, 1, 1, NULL),
 ('A', 2, 1, '001', 'AM700', 'Ampoule H7 12V', 'C001', '2026-06-02', 'PCE', 'UV', '61', 'CP', 0, 19, 10, 0, 5.000, 5.950, 2.000, 0.050, 2, 49.000, 5.950, 5.000, 1, 1, 1, 'DOS-2026-01');
INSERT INTO dbo.cmdeclip (ser, numf, datf, datc, clif, nclif, adrclif, codtvaf, uni, flgf, frmf, utlc, utlf, vend, nvend, magf, nmagf, devclif, remc, coursf, reglf, rstf, numfact, htvaf, tvaf, timf, ttcf, remise, remexp, remexpm, bashtva, flgtrf, ctrl, chrg) VALUES
 ('A', 1, '2026-04-02', '2026-04-02', 'C001', 'Garage Dupont et Fils', '12 rue des Lilas, Villeneuve', '0001234A/M/000', 'UV', 'CP', 'Non', '60', '60', '60', 'B2B', '001', 'MP', 'DT', 2, 1, 0, 0, 202, 102.800, 18.356, 0, 121.156, 7.200, 0, 0, 110.000, 'CP', 'Oui', 'Oui'),
 ('A', 2, '2026-05-15', '2026-05-15', 'C001', 'Garage Dupont et Fils', '12 rue des Lilas, Villeneuve', '0001234A/M/000', 'UV', 'CP', 'Non', '60', '60', '60', 'B2B', '001', 'MP', 'DT', 2, 1, 0, 0, 0, 196.000, 37.240, 0, 233.240, 4.000, 0, 0, 200.000, 'CP', 'Non', 'Non');
INSERT INTO dbo.dcmdeclip (ser, numdf, inddf, magdf, artdf, libdf, clidf, datdf, unidf, univdf, vend, flgdf, fdcdf, tvadf, qtedf, qtedl, prxhtvdf, prxttcdf, pacdf, dens, remdf, tothtva, prxttc, prixpub, lgf, laf, htf) VALUES
 ('A', 1, 1, '001', 'PF200', 'Plaquettes de frein arrière', 'C001', '2026-04-02', 'PCE', 'UV', '60', 'CP', 0, 19, 1, 0, 100.000, 119.000, 60.000, 1.000, 7, 93.000, 119.000, 100.000, 1, 1, 1),
 ('A', 1, 2, '001', 'FA510', 'Filtre à air', 'C001', '2026-04-02', 'PCE', 'UV', '60', 'CP', 0, 7, 2, 0, 5.000, 5.350, 3.000, 0.200, 2, 9.800, 5.350, 5.000, 1, 1, 1),
 ('A', 2, 1, '001', 'PH710', 'Phare avant gauche', 'C001', '2026-05-15', 'PCE', 'UV', '60', 'CP', 0, 19, 1, 0, 200.000, 238.000, 120.000, 2.500, 2, 196.000, 238.000, 200.000, 1, 1, 1);
INSERT INTO dbo.cmdecli (ser, numf, datf, datc, clif, nclif, uni, flgf, frmf, utlc, utlf, vend, nvend, magf, nmagf, devclif, remc, coursf, reglf, rstf, numfact, achi, htvaf, tvaf, ttcf, remise, bashtva) VALUES
 ('A', 1, '2026-03-02', '2026-03-02', 'C001', 'Garage Dupont et Fils', 'UV', 'CC', 'Non', '61', '61', '61', 'B2B.CMDE', '001', 'MP', 'DT', 2, 1, 0, 0, 0, 'DOS-2025-12', 392.000, 74.480, 466.480, 8.000, 400.000);
INSERT INTO dbo.dcmdecli (ser, numdf, inddf, magdf, artdf, libdf, clidf, datdf, unidf, univdf, vend, flgdf, fdcdf, tvadf, qtedf, qtedl, prxhtvdf, prxttcdf, pacdf, dens, remdf, tothtva, prxttc, prixpub, lgf, laf, htf, achi) VALUES
 ('A', 1, 1, '001', 'AM700', 'Ampoule H7 12V', 'C001', '2026-03-02', 'PCE', 'UV', '61', 'CC', 0, 19, 100, 100, 4.000, 4.760, 2.000, 0.050, 2, 392.000, 5.950, 5.000, 1, 1, 1, 'DOS-2025-12');
INSERT INTO dbo.fenvoie (numf, ser, flg, num, dat, clif, nclif, adrf, telf, quitf, voif) VALUES
 (202, 'A', 'CP', 'BE-2026-014', '2026-04-12', 'C001', 'Garage Dupont et Fils', '12 rue des Lilas, Villeneuve', '71 000 001', 'Q-7788', 'Transports Rapides du Sud');
INSERT INTO dbo.dfactureetrg (frmdf) VALUES (NULL);
INSERT INTO dbo.ventes (vent, ser, numf, datf, clif, nclif, adrclif, codtvaf, cmdf, htvaf, bashtva, tvaf, ttcf, fdc, mntr, timf, remise, factc) VALUES
 ('FC', 'A', 101, '2026-01-15', 'C001', 'Garage Dupont et Fils', '12 rue des Lilas, Villeneuve', '0001234A/M/000', NULL, 200.000, 200.000, 38.000, 238.000, 0, 0, 0, 0, 'Oui'),
 ('FP', 'A', 102, '2026-02-10', 'C001', 'Garage Dupont et Fils', '12 rue des Lilas, Villeneuve', '0001234A/M/000', NULL, 100.000, 100.000, 19.000, 119.000, 0, 0, 0, 0, NULL),
 ('AV', 'A', 103, '2026-02-20', 'C001', 'Garage Dupont et Fils', '12 rue des Lilas, Villeneuve', '0001234A/M/000', NULL, 50.000, 50.000, 9.500, 59.500, 0, 0, 0, 0, 'Oui'),
 ('AD', 'A', 104, '2026-03-05', 'C001', 'Garage Dupont et Fils', '12 rue des Lilas, Villeneuve', '0001234A/M/000', NULL, 20.000, 20.000, 3.800, 23.800, 0, 0, 0, 0, 'Oui'),
 ('FC', 'A', 105, '2026-02-05', 'C002', 'Auto Service Lemoine', '5 avenue du Port, Bellerive', '0005678B/M/000', NULL, 50.000, 50.000, 9.500, 59.500, 0, 0, 0, 0, 'Oui'),
 ('BL', 'A', 201, '2026-03-10', 'C001', 'Garage Dupont et Fils', '12 rue des Lilas, Villeneuve', '0001234A/M/000', NULL, 250.000, 250.000, 41.500, 291.500, 0, 0, 0, 0, 'Oui'),
 ('BL', 'A', 202, '2026-04-12', 'C001', 'Garage Dupont et Fils', '12 rue des Lilas, Villeneuve', '0001234A/M/000', '1', 100.000, 110.000, 17.800, 117.800, 0, 0, 0, 10.000, NULL),
 ('AL', 'A', 203, '2026-03-15', 'C001', 'Garage Dupont et Fils', '12 rue des Lilas, Villeneuve', '0001234A/M/000', NULL, 10.000, 10.000, 0.700, 10.700, 0, 0, 0, 0, 'Oui'),
 ('BP', 'A', 204, '2026-04-20', 'C001', 'Garage Dupont et Fils', '12 rue des Lilas, Villeneuve', '0001234A/M/000', NULL, 50.000, 50.000, 9.500, 59.500, 0, 0, 0, 0, 'Oui');
INSERT INTO dbo.dlivraison (ser, numdf, inddf, artdf, libdf, clidf, datdf, unidf, fdcdf, tvadf, qtedf, prxhtvdf, prxttcdf, remdf, tothtva) VALUES
 ('A', 201, 1, 'PF100', 'Plaquettes de frein avant', 'C001', '2026-03-10', 'PCE', 0, 19, 2, 100.000, 119.000, 0, 200.000),
 ('A', 201, 2, 'FH500', 'Filtre à huile', 'C001', '2026-03-10', 'PCE', 0, 7, 5, 10.000, 10.700, 0, 50.000),
 ('A', 202, 1, 'PF200', 'Plaquettes de frein arrière', 'C001', '2026-04-12', 'PCE', 0, 19, 1, 100.000, 119.000, 10, 90.000),
 ('A', 202, 2, 'FA510', 'Filtre à air', 'C001', '2026-04-12', 'PCE', 0, 7, 2, 5.000, 5.350, 0, 10.000);
INSERT INTO dbo.davoirbl (ser, numdf, inddf, artdf, libdf, clidf, datdf, unidf, fdcdf, tvadf, qtedf, prxhtvdf, remdf, tothtva) VALUES
 ('A', 203, 1, 'FH500', 'Filtre à huile', 'C001', '2026-03-15', 'PCE', 0, 7, 1, 10.000, 0, 10.000);
INSERT INTO dbo.facterm (numftrm, datftrm, cliftrm, ncliftrm, adrftrm, codtvaftrm, numexo, htvftrm, tvaftrm, timftrm, ttcftrm) VALUES
 (1, '2026-03-31', 'C001', 'Garage Dupont et Fils', '12 rue des Lilas, Villeneuve', '0001234A/M/000', NULL, 240.000, 40.800, 0.600, 281.400);
INSERT INTO dbo.dfacterm (numdftrm, ser, factdftrm, flagdftrm, datfactdftrm, htvdftrm, tvadftrm, ttcdftrm) VALUES
 (1, 'A', 201, 'BL', '2026-03-10', 250.000, 41.500, 291.500), (1, 'A', 203, 'AL', '2026-03-15', -10.000, -0.700, -10.700);
INSERT INTO dbo.fristourne (clif, ser, numf, datf, libdf, ttcf) VALUES ('C001', 'A', 1, '2026-05-31', 'T1 2026', 12.000);
INSERT INTO dbo.dcaisse (clid, nclid, numd, datd, typd, tird, mntd, chqd, bnkd, nbnkd, echd, verd) VALUES
 ('C001', 'Garage Dupont et Fils', 1, '2026-01-20', 'CHQ', 'Jean Dupont', 200.000, '1234567', 'BDM', 'Banque du Midi', '2026-01-31', 'Oui'),
 ('C001', 'Garage Dupont et Fils', 2, '2026-02-15', 'TRT', 'Jean Dupont', 150.000, 'T-0101', 'CDL', 'Crédit des Lavandes', '2026-04-15', 'Non'),
 ('C001', 'Garage Dupont et Fils', 3, '2026-03-20', 'CHQ', 'Jean Dupont', 100.000, '1234568', 'BDM', 'Banque du Midi', '2026-05-10', 'Non'),
 ('C001', 'Garage Dupont et Fils', 4, '2026-03-25', 'ESP', 'Jean Dupont', 50.000, '', '', '', '2026-03-25', 'Oui'),
 ('C002', 'Auto Service Lemoine', 5, '2026-02-01', 'CHQ', 'Marie Lemoine', 80.000, '7000001', 'CDL', 'Crédit des Lavandes', '2026-02-28', 'Non');
INSERT INTO dbo.dcaissei (clid, nclid, numd, datd, typd, tird, mntd, chqd, bnkd, nbnkd, echd, verd) VALUES
 ('C001', 'Garage Dupont et Fils', 6, '2026-04-01', 'TRT', 'Jean Dupont', 75.000, 'T-0102', 'CDL', 'Crédit des Lavandes', '2026-06-30', 'Non');
INSERT INTO dbo.echeancier (cli, ncli, typ, tir, mnt, numchq, bnk, nbnk, ech, ver) VALUES
 ('C001', 'Garage Dupont et Fils', 'TRT', 'Jean Dupont', 60.000, 'T-0099', 'CDL', 'Crédit des Lavandes', '2026-02-28', 'Oui'),
 ('C001', 'Garage Dupont et Fils', 'CHQ', 'Jean Dupont', 40.000, '1234500', 'BDM', 'Banque du Midi', '2026-07-15', 'Non');
INSERT INTO dbo.caisseglo (clif, num, datr, ret) VALUES ('C001', 7, '2026-04-30', 5.000);
INSERT INTO dbo.anciensld (client, indic, dat, lib, mnt) VALUES ('C001', 1, '2025-12-31', '2025', 500.000), ('C002', 2, '2025-12-31', '2025', 100.000);
-- Catalogue tests' own customers (C009 adds a new basket; C010 checks the price and discount rules;
-- C011, without an address, starts a basket with a family article, then adds XT800, which has no family).
INSERT INTO dbo.client (codecli, libcli, adrcli, remcli, tvacli) VALUES ('C009', 'Garage Essai Neuf', '9 rue du Test, Villeneuve', 2.000, '0000009A/M/000'), ('C010', 'Garage Essai Dix', '10 rue du Test, Villeneuve', 1.000, '0000010A/M/000'), ('C011', 'Garage Essai Onze', NULL, 1.000, '0000011A/M/000');
INSERT INTO dbo.fremise (clirem, famrem, remise) VALUES ('C009', 'FRE', 4.000), ('C010', 'FRE', 3.000), ('C011', 'FIL', 3.000);
INSERT INTO dbo.fremiseart (clirem, artrem, remise) VALUES ('C009', 'PF100', 1.000), ('C010', 'DF300', 2.000);
-- Baskets of C050 (edited and emptied by the basket test) and C051 (confirmed by the confirmation test; its AM700 line has no quantity).
INSERT INTO dbo.client (codecli, libcli, adm, pswd, psswdc, telcli, adrcli, prscli, remcli, tvacli) VALUES
 ('C050', 'Garage du Panier', NULL, NULL, NULL, '71 000 050', '50 rue du Test, Villeneuve', 'Paul Panier', 0.000, '0000050A/M/000'),
 ('C051', 'Carrosserie Confirme', NULL, NULL, NULL, '71 000 051', '51 rue du Test, Villeneuve', 'Luc Confirme', 1.000, '0000051A/M/000');
INSERT INTO dbo.fremise (clirem, famrem, remise) VALUES ('C051', 'FRE', 4.000);
INSERT INTO dbo.fremiseart (clirem, artrem, remise) VALUES ('C051', 'PF100', 2.000);
INSERT INTO dbo.cmdeclipp (ser, numf, datf, datc, clif, nclif, uni, flgf, frmf, utlc, utlf, vend, nvend, magf, nmagf, devclif, remc, coursf, reglf, rstf, numfact, transfere) VALUES
 ('A', 50, '2026-06-10', '2026-06-10', 'C050', 'Garage du Panier', 'UV', 'CP', 'Non', '60', '60', '60', 'B2B', '001', 'MP', 'DT', 0, 1, 0, 0, 0, 'Non'),
 ('A', 51, '2026-06-11', '2026-06-11', 'C051', 'Carrosserie Confirme', 'UV', 'CP', 'Non', '60', '60', '60', 'B2B', '001', 'MP', 'DT', 1, 1, 0, 0, 0, 'Non');
INSERT INTO dbo.dcmdeclipp (ser, numdf, inddf, magdf, artdf, libdf, clidf, datdf, unidf, univdf, vend, flgdf, fdcdf, tvadf, qtedf, qtedl, prxhtvdf, prxttcdf, pacdf, dens, remdf, tothtva, prxttc, prixpub, lgf, laf, htf) VALUES
 ('A', 50, 1, '001', 'DF300', 'Disque de frein ventilé', 'C050', '2026-06-10', 'PCE', 'UV', '60', 'CP', 0, 19, 2, 0, 50.000, 59.500, 30.000, 5.000, 5, 95.000, 59.500, 50.000, 1, 1, 1),
 ('A', 50, 2, '001', 'AM700', 'Ampoule H7 12V', 'C050', '2026-06-10', 'PCE', 'UV', '60', 'CP', 0, 19, 10, 0, 5.000, 5.950, 2.000, 0.050, 0, 50.000, 5.950, 5.000, 1, 1, 1),
 ('A', 51, 1, '001', 'PF100', 'Plaquettes de frein avant', 'C051', '2026-06-11', 'PCE', 'UV', '60', 'CP', 0, 19, 12, 0, 100.000, 119.000, 60.000, 1.200, 7, 1116.000, 119.000, 100.000, 1, 1, 1),
 ('A', 51, 2, '001', 'FA510', 'Filtre à air', 'C051', '2026-06-11', 'PCE', 'UV', '60', 'CP', 0, 7, 4, 0, 5.000, 5.350, 3.000, 0.200, 1, 19.800, 5.350, 5.000, 1, 1, 1),
 ('A', 51, 3, '001', 'AM700', 'Ampoule H7 12V', 'C051', '2026-06-11', 'PCE', 'UV', '60', 'CP', 0, 19, NULL, 0, 5.000, 5.950, 2.000, 0.050, 0, 0, 5.950, 5.000, 1, 1, 1);
-- New-arrival (utlc 61) data of the new-arrival tests: C060's basket is edited, C061's confirmed (its FG520 line has no quantity), C062 (no address) fills a new one.
INSERT INTO dbo.client (codecli, libcli, adm, pswd, psswdc, telcli, adrcli, prscli, remcli, tvacli) VALUES
 ('C060', 'Garage Arrivage', NULL, NULL, NULL, '71 000 060', '60 rue du Test, Villeneuve', 'Paul Arrivage', 0.000, '0000060A/M/000'),
 ('C061', 'Auto Nouveautés', NULL, NULL, NULL, '71 000 061', '61 rue du Test, Villeneuve', 'Luc Nouveau', 1.000, '0000061A/M/000'),
 ('C062', 'Pneus du Test', NULL, NULL, NULL, '71 000 062', NULL, 'Eve Panier', 2.000, '0000062A/M/000');
INSERT INTO dbo.fremise (clirem, famrem, remise) VALUES ('C060', 'FIL', 3.000), ('C061', 'ECL', 2.000);
INSERT INTO dbo.arteq (code, codee) VALUES ('PH710', 'DF310');
INSERT INTO dbo.cmdeclipp (ser, numf, datf, datc, clif, nclif, uni, flgf, frmf, utlc, utlf, vend, nvend, magf, nmagf, devclif, remc, coursf, reglf, rstf, numfact, transfere, achi) VALUES
 ('A', 60, '2026-06-12', '2026-06-12', 'C060', 'Garage Arrivage', 'UV', 'CP', 'Non', '61', '61', '61', 'B2B.CMDE', '001', 'MP', 'DT', 0, 1, 0, 0, 0, 'Non', 'DOS-2026-01'),
 ('A', 61, '2026-06-13', '2026-06-13', 'C061', 'Auto Nouveautés', 'UV', 'CP', 'Non', '61', '61', '61', 'B2B.CMDE', '001', 'MP', 'DT', 0, 1, 0, 0, 0, 'Non', 'DOS-2026-01');
INSERT INTO dbo.dcmdeclipp (ser, numdf, inddf, magdf, artdf, libdf, clidf, datdf, unidf, univdf, vend, flgdf, fdcdf, tvadf, qtedf, qtedl, prxhtvdf, prxttcdf, pacdf, dens, remdf, tothtva, prxttc, prixpub, lgf, laf, htf, achi) VALUES
 ('A', 60, 1, '001', 'AM700', 'Ampoule H7 12V', 'C060', '2026-06-12', 'PCE', 'UV', '61', 'CP', 0, 19, 10, 0, 5.000, 5.950, 2.000, 0.050, 0, 50.000, 5.950, 5.000, 1, 1, 1, 'DOS-2026-01'),
 ('A', 60, 2, '001', 'FG520', 'Filtre à gasoil', 'C060', '2026-06-12', 'PCE', 'UV', '61', 'CP', 0, 19, 2, 0, 20.000, 23.800, 12.000, 0.400, 3, 38.800, 23.800, 20.000, 1, 1, 1, 'DOS-2026-02'),
 ('A', 61, 1, '001', 'AM700', 'Ampoule H7 12V', 'C061', '2026-06-13', 'PCE', 'UV', '61', 'CP', 0, 19, 60, 0, 4.000, 4.760, 2.000, 0.050, 3, 232.800, 5.950, 5.000, 1, 1, 1, 'DOS-2026-01'),
 ('A', 61, 2, '001', 'PH710', 'Phare avant gauche', 'C061', '2026-06-13', 'PCE', 'UV', '61', 'CP', 0, 19, 1, 0, 200.000, 238.000, 120.000, 2.500, 3, 194.000, 238.000, 200.000, 1, 1, 1, 'DOS-2026-01'),
 ('A', 61, 3, '001', 'FG520', 'Filtre à gasoil', 'C061', '2026-06-13', 'PCE', 'UV', '61', 'CP', 0, 19, NULL, 0, 20.000, 23.800, 12.000, 0.400, 0, 0, 23.800, 20.000, 1, 1, 1, 'DOS-2026-02');
-- Second-password test's own customer (psswdc NULL: set, checked and changed by the test).
INSERT INTO dbo.client (codecli, libcli, adrcli, remcli, tvacli) VALUES ('C070', 'Garage Mot De Passe', '70 rue du Test, Villeneuve', 0.000, '0000070A/M/000');
USE gestcomimag;
INSERT INTO dbo.artimag (cod, pic) VALUES ('PF100', 0x89504E470D0A1A0A0000000D494844520000001000000010080200000090916836000000164944415478DA6338A1A141126218D530AA61F86A00007C331810FA24A3E50000000049454E44AE426082), ('DF300', 0x89504E470D0A1A0A0000000D494844520000001000000010080200000090916836000000144944415478DA63A82011308C6A18D5307C35000063596810F62C87B50000000049454E44AE426082), ('DF310', 0x89504E470D0A1A0A0000000D494844520000001000000010080200000090916836000000144944415478DA63A82011308C6A18D5307C35000063596810F62C87B50000000049454E44AE426082), ('FH500', 0x89504E470D0A1A0A0000000D494844520000001000000010080200000090916836000000164944415478DA63F8304D8424C430AA6154C3F0D50000D3DC9A10371BD2A70000000049454E44AE426082), ('AM700', 0x89504E470D0A1A0A0000000D494844520000001000000010080200000090916836000000164944415478DA63D0586043126218D530AA61F86A000026620410556D20080000000049454E44AE426082);
