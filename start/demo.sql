-- A small data set for trying the program (company DEMO): a customer with its e-AD data and a
-- delivery address, wines sold in cartons with their empties, containers, tanks, the module's
-- document codes and options.
INSERT INTO tabstat (tb_codstat, tb_desstat, tb_siglacee) VALUES ('I', 'Italia', 'IT'), ('D', 'Germania', 'DE');
INSERT INTO anagra (codditt, an_conto, an_tipo, an_descr1, an_indir, an_cap, an_citta, an_stato, an_vuoti,
  an_hhtipodestinazione, an_hhtipomessaggio, an_hhaccisa, an_hhstatoaccisa, an_hhdestinead)
  VALUES ('DEMO', 1001, 'C', 'Enoteca Rossi', 'Via Roma 1', '37100', 'Verona', 'I', 'S', 1, 1, 'IT00VRA00001X', 'I', 1),
         ('DEMO', 2001, 'F', 'Vetreria Bianchi', 'Via Vetro 3', '20100', 'Milano', 'I', 'N', 0, 0, '', '', 0);
INSERT INTO destdiv (codditt, dd_conto, dd_coddest, dd_nomdest, dd_inddest, dd_capdest, dd_locdest, dd_stato, dd_hhaccisa)
  VALUES ('DEMO', 1001, 1, 'Deposito Rossi', 'Via Porto 5', '37100', 'Verona', 'I', 'IT00VRA00002Y');
INSERT INTO artico (codditt, ar_codart, ar_descr, ar_unmis, ar_unmis2, ar_conver, ar_qtacon2, ar_pesolor, ar_codnomc,
  ar_hhvuoto, ar_hhcodcategoria, ar_hhcodstatofisico, ar_hhgradalc, ar_hhgradalcpot, ar_hhgradalctot, ar_hhcpa)
  VALUES ('DEMO', 'VALP075', 'Valpolicella 0,75 l', 'BT', 'LT', 0.75, 1, 1.3, '22042138', 'N', '01', '1', 12.5, 12.5, 12.5, 'W200'),
         ('DEMO', 'CASSA6', 'Cassa 6 bottiglie', 'NR', '', 0, 0, 0.8, '', 'S', '', '', 0, 0, 0, ''),
         ('DEMO', 'BOTT075', 'Bottiglia vuota 0,75', 'NR', '', 0, 0, 0.5, '', 'S', '', '', 0, 0, 0, '');
INSERT INTO distbase (codditt, md_coddb, md_riga, md_codfigli, md_quant) VALUES ('DEMO', 'VALP075', 1, 'BOTT075', 1);
INSERT INTO salhhvuo (codditt, sv_conto, sv_codart, sv_consegnati_sto, sv_resi_sto) VALUES ('DEMO', 1001, 'BOTT075', 24, 12);
INSERT INTO listini (codditt, lc_codart, lc_listino, lc_prezzo) VALUES ('DEMO', 'VALP075', 1, 8.5), ('DEMO', 'CASSA6', 1, 3), ('DEMO', 'BOTT075', 1, 0.1);
INSERT INTO tabcaum (codditt, tb_codcaum, tb_descaum, tb_scacli) VALUES ('DEMO', 1, 'Vendita', 1);
INSERT INTO tabtpbf (codditt, tb_codtpbf, tb_destpbf, tb_hhgestvuoti) VALUES ('DEMO', 1, 'DDT vendita', 'S');
INSERT INTO tabhhdibe (codditt, tb_coddibe, tb_codddtem, tb_codfiem, tb_codacc, tb_ufficiodoganale,
  tb_speditoredenominazione, tb_speditoreindirizzo, tb_speditorecap, tb_speditorelocalita)
  VALUES ('DEMO', 1, 1, 2, 'IT00VRA00999Z', 'IT013100', 'Cantina Demo', 'Via Vigne 9', '37029', 'San Pietro in Cariano');
INSERT INTO tabhhtd (codditt, tb_codhhtd, tb_deshhtd) VALUES ('DEMO', 1, 'DDT vendita vini'), ('DEMO', 2, 'Fattura vendita vini');
INSERT INTO tabhhod (codditt, tb_codhhod, tb_deshhod) VALUES ('DEMO', 1, 'Deroga esportazione');
INSERT INTO tabhhcn (codditt, tb_codhhcn, tb_deshhcn, tb_pezzi, tb_peso, tb_codart) VALUES ('DEMO', 1, 'Cartone da 6', 6, 0.4, 'CASSA6');
INSERT INTO tabhhva (codditt, tb_codhhva, tb_deshhva, tb_capacita) VALUES ('DEMO', 7, 'Vasca 7', 5000), ('DEMO', 12, 'Vasca 12', 8000);
INSERT INTO settings (codditt, se_programma, se_sezione, se_nome, se_valore)
  VALUES ('DEMO', 'BSVEBOLL', 'Opzioni', 'PDB_AttivaVuoti', '-1'), ('DEMO', 'BSVEBOLL', 'Opzioni', 'PDB_AttivaCMR', '-1');
