-- Stand-in for the host ERP's database (SQL Server there, PostgreSQL here): the host's own
-- tables the module reads and writes, in their plainest form, and the two SQL Server forms the
-- module's SQL uses (ISNULL with two arguments, + between texts).
CREATE OR REPLACE FUNCTION isnull(anyelement, anyelement) RETURNS anyelement
  LANGUAGE sql IMMUTABLE AS 'SELECT COALESCE($1, $2)';
DO $$ BEGIN
  CREATE OPERATOR + (leftarg = text, rightarg = text, function = textcat);
EXCEPTION WHEN duplicate_function THEN NULL; END $$;

CREATE TABLE regedit (
  re_pc varchar(50) NOT NULL, re_profil varchar(50) NOT NULL, re_detail varchar(50) NOT NULL,
  re_nomprop varchar(50) NOT NULL, re_valprop varchar(255) NOT NULL DEFAULT '');

CREATE TABLE settings (
  codditt varchar(12) NOT NULL, se_programma varchar(20) NOT NULL, se_sezione varchar(30) NOT NULL,
  se_sottosez varchar(30) NOT NULL DEFAULT '.', se_nome varchar(60) NOT NULL,
  se_tipodoc char(1) NOT NULL DEFAULT ' ', se_valore varchar(255) NOT NULL DEFAULT '');

CREATE TABLE tabnuma (
  codditt varchar(12) NOT NULL, tb_numtipo char(1) NOT NULL, tb_numserie char(1) NOT NULL,
  tb_numanno integer NOT NULL, tb_numprog integer NOT NULL DEFAULT 0);

CREATE TABLE tabstat (
  tb_codstat varchar(3) PRIMARY KEY, tb_desstat varchar(40) NOT NULL DEFAULT '',
  tb_siglacee varchar(2) NOT NULL DEFAULT '');

CREATE TABLE anagra (
  codditt varchar(12) NOT NULL, an_conto integer NOT NULL, an_tipo char(1) NOT NULL DEFAULT 'C',
  an_descr1 varchar(50) NOT NULL DEFAULT '', an_descr2 varchar(50) NOT NULL DEFAULT '',
  an_indir varchar(50) NOT NULL DEFAULT '', an_cap varchar(10) NOT NULL DEFAULT '',
  an_citta varchar(50) NOT NULL DEFAULT '', an_stato varchar(3) NOT NULL DEFAULT '',
  an_pariva varchar(20) NOT NULL DEFAULT '', an_codfis varchar(20) NOT NULL DEFAULT '',
  an_vuoti char(1) NOT NULL DEFAULT 'N', PRIMARY KEY (codditt, an_conto));

CREATE TABLE anaext (
  codditt varchar(12) NOT NULL, ax_conto integer NOT NULL,
  ax_check1 char(1) NOT NULL DEFAULT 'N', ax_check2 char(1) NOT NULL DEFAULT 'N', ax_check3 char(1) NOT NULL DEFAULT 'N',
  ax_check4 char(1) NOT NULL DEFAULT 'N', ax_check5 char(1) NOT NULL DEFAULT 'N', ax_check6 char(1) NOT NULL DEFAULT 'N',
  ax_check7 char(1) NOT NULL DEFAULT 'N', ax_check8 char(1) NOT NULL DEFAULT 'N', ax_check9 char(1) NOT NULL DEFAULT 'N',
  ax_check10 char(1) NOT NULL DEFAULT 'N', ax_combo3 varchar(10) NOT NULL DEFAULT '',
  ax_data1 date, ax_data2 date, ax_num1 integer NOT NULL DEFAULT 0, PRIMARY KEY (codditt, ax_conto));

CREATE TABLE destdiv (
  codditt varchar(12) NOT NULL, dd_conto integer NOT NULL, dd_coddest integer NOT NULL,
  dd_nomdest varchar(50) NOT NULL DEFAULT '', dd_nomdest2 varchar(50) NOT NULL DEFAULT '',
  dd_inddest varchar(50) NOT NULL DEFAULT '', dd_capdest varchar(10) NOT NULL DEFAULT '',
  dd_locdest varchar(50) NOT NULL DEFAULT '', dd_stato varchar(3) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, dd_conto, dd_coddest));

CREATE TABLE artico (
  codditt varchar(12) NOT NULL, ar_codart varchar(50) NOT NULL, ar_descr varchar(80) NOT NULL DEFAULT '',
  ar_desint varchar(80) NOT NULL DEFAULT '', ar_unmis varchar(3) NOT NULL DEFAULT '',
  ar_unmis2 varchar(3) NOT NULL DEFAULT '', ar_conver numeric(18,6) NOT NULL DEFAULT 0,
  ar_qtacon2 numeric(18,6) NOT NULL DEFAULT 0, ar_confez2 varchar(3) NOT NULL DEFAULT '',
  ar_um4 varchar(3) NOT NULL DEFAULT '', ar_umdapr char(1) NOT NULL DEFAULT ' ',
  ar_unmis5 varchar(3) NOT NULL DEFAULT '', ar_unmis6 varchar(3) NOT NULL DEFAULT '',
  ar_unmis7 varchar(3) NOT NULL DEFAULT '', ar_unmis8 varchar(3) NOT NULL DEFAULT '',
  ar_famprod varchar(10) NOT NULL DEFAULT '', ar_codiva smallint NOT NULL DEFAULT 0,
  ar_codnomc varchar(20) NOT NULL DEFAULT '', ar_pesolor numeric(18,6) NOT NULL DEFAULT 0,
  ar_sostit varchar(50) NOT NULL DEFAULT '', ar_stainv char(1) NOT NULL DEFAULT 'S',
  PRIMARY KEY (codditt, ar_codart));

CREATE TABLE lotti (
  codditt varchar(12) NOT NULL, lo_codart varchar(50) NOT NULL, lo_lotto varchar(30) NOT NULL,
  lo_descr varchar(50) NOT NULL DEFAULT '', PRIMARY KEY (codditt, lo_codart, lo_lotto));

CREATE TABLE distbase (
  codditt varchar(12) NOT NULL, md_coddb varchar(50) NOT NULL, md_riga integer NOT NULL,
  md_codfigli varchar(50) NOT NULL, md_quant numeric(18,6) NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, md_coddb, md_riga));

CREATE TABLE listini (
  codditt varchar(12) NOT NULL, lc_codart varchar(50) NOT NULL, lc_listino integer NOT NULL,
  lc_prezzo numeric(18,6) NOT NULL DEFAULT 0, PRIMARY KEY (codditt, lc_codart, lc_listino));

CREATE TABLE sconti (
  codditt varchar(12) NOT NULL, so_conto integer NOT NULL, so_codart varchar(50) NOT NULL DEFAULT ' ',
  so_scont1 numeric(9,3) NOT NULL DEFAULT 0, so_scont2 numeric(9,3) NOT NULL DEFAULT 0,
  so_scont3 numeric(9,3) NOT NULL DEFAULT 0);

CREATE TABLE tabcaum (
  codditt varchar(12) NOT NULL, tb_codcaum integer NOT NULL, tb_descaum varchar(40) NOT NULL DEFAULT '',
  tb_scacli smallint NOT NULL DEFAULT 0, tb_carfor smallint NOT NULL DEFAULT 0,
  tb_rescli smallint NOT NULL DEFAULT 0, tb_resfor smallint NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, tb_codcaum));

CREATE TABLE tabtpbf (
  codditt varchar(12) NOT NULL, tb_codtpbf integer NOT NULL, tb_destpbf varchar(40) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_codtpbf));

CREATE TABLE tabvett (
  codditt varchar(12) NOT NULL, tb_codvett integer NOT NULL, tb_desvett varchar(50) NOT NULL DEFAULT '',
  tb_desvet2 varchar(50) NOT NULL DEFAULT '', tb_codforn integer NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, tb_codvett));

CREATE TABLE testord (
  codditt varchar(12) NOT NULL, td_tipork char(1) NOT NULL, td_anno integer NOT NULL,
  td_serie char(1) NOT NULL DEFAULT ' ', td_numord integer NOT NULL, td_datord date,
  td_conto integer NOT NULL DEFAULT 0, td_riferim varchar(50) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, td_tipork, td_anno, td_serie, td_numord));

CREATE TABLE movord (
  codditt varchar(12) NOT NULL, mo_tipork char(1) NOT NULL, mo_anno integer NOT NULL,
  mo_serie char(1) NOT NULL DEFAULT ' ', mo_numord integer NOT NULL, mo_riga integer NOT NULL,
  mo_codart varchar(50) NOT NULL DEFAULT '', mo_descr varchar(80) NOT NULL DEFAULT '',
  mo_unmis varchar(3) NOT NULL DEFAULT '', mo_colli numeric(18,6) NOT NULL DEFAULT 0,
  mo_quant numeric(18,6) NOT NULL DEFAULT 0, mo_prezzo numeric(18,6) NOT NULL DEFAULT 0,
  mo_scont1 numeric(9,3) NOT NULL DEFAULT 0, mo_scont2 numeric(9,3) NOT NULL DEFAULT 0,
  mo_scont3 numeric(9,3) NOT NULL DEFAULT 0, mo_misura1 numeric(18,6) NOT NULL DEFAULT 0,
  mo_prriga integer NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, mo_tipork, mo_anno, mo_serie, mo_numord, mo_riga));

CREATE TABLE testmag (
  codditt varchar(12) NOT NULL, tm_tipork char(1) NOT NULL, tm_anno integer NOT NULL,
  tm_serie char(1) NOT NULL DEFAULT ' ', tm_numdoc integer NOT NULL, tm_datdoc date,
  tm_conto integer NOT NULL DEFAULT 0, tm_coddest integer NOT NULL DEFAULT 0,
  tm_tipobf integer NOT NULL DEFAULT 0, tm_causale integer NOT NULL DEFAULT 0,
  tm_magaz integer NOT NULL DEFAULT 1, tm_listino integer NOT NULL DEFAULT 1,
  tm_valuta integer NOT NULL DEFAULT 0, tm_codese integer NOT NULL DEFAULT 0,
  tm_scorpo char(1) NOT NULL DEFAULT 'N', tm_proforma char(1) NOT NULL DEFAULT 'N',
  tm_riferim varchar(50) NOT NULL DEFAULT '', tm_annpar integer NOT NULL DEFAULT 0,
  tm_numpar integer NOT NULL DEFAULT 0, tm_datpar date, tm_dtiniz date,
  tm_oriniz numeric(5,2) NOT NULL DEFAULT 0, tm_peso numeric(18,6) NOT NULL DEFAULT 0,
  tm_bolli numeric(18,2) NOT NULL DEFAULT 0, tm_flboll char(1) NOT NULL DEFAULT 'N',
  tm_totmerce numeric(18,2) NOT NULL DEFAULT 0, tm_vettor integer NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, tm_tipork, tm_anno, tm_serie, tm_numdoc));

CREATE TABLE movmag (
  codditt varchar(12) NOT NULL, mm_tipork char(1) NOT NULL, mm_anno integer NOT NULL,
  mm_serie char(1) NOT NULL DEFAULT ' ', mm_numdoc integer NOT NULL, mm_riga integer NOT NULL,
  mm_codart varchar(50) NOT NULL DEFAULT '', mm_descr varchar(80) NOT NULL DEFAULT '',
  mm_desint varchar(80) NOT NULL DEFAULT '', mm_unmis varchar(3) NOT NULL DEFAULT '',
  mm_causale integer NOT NULL DEFAULT 0, mm_magaz integer NOT NULL DEFAULT 1,
  mm_quant numeric(18,6) NOT NULL DEFAULT 0, mm_colli numeric(18,6) NOT NULL DEFAULT 0,
  mm_prezzo numeric(18,6) NOT NULL DEFAULT 0, mm_preziva numeric(18,6) NOT NULL DEFAULT 0,
  mm_prelist numeric(18,6) NOT NULL DEFAULT 0, mm_prezvalc numeric(18,6) NOT NULL DEFAULT 0,
  mm_scont1 numeric(9,3) NOT NULL DEFAULT 0, mm_scont2 numeric(9,3) NOT NULL DEFAULT 0,
  mm_scont3 numeric(9,3) NOT NULL DEFAULT 0, mm_scont4 numeric(9,3) NOT NULL DEFAULT 0,
  mm_scont5 numeric(9,3) NOT NULL DEFAULT 0, mm_scont6 numeric(9,3) NOT NULL DEFAULT 0,
  mm_valore numeric(18,2) NOT NULL DEFAULT 0, mm_provv numeric(9,3) NOT NULL DEFAULT 0,
  mm_provv2 numeric(9,3) NOT NULL DEFAULT 0, mm_stasino char(1) NOT NULL DEFAULT 'S',
  mm_note varchar(255) NOT NULL DEFAULT '', mm_flkit char(1) NOT NULL DEFAULT ' ',
  mm_misura1 numeric(18,6) NOT NULL DEFAULT 0, mm_misura2 numeric(18,6) NOT NULL DEFAULT 0,
  mm_misura3 numeric(18,6) NOT NULL DEFAULT 0, mm_matric varchar(30) NOT NULL DEFAULT '',
  mm_fase integer NOT NULL DEFAULT 0, mm_ortipo char(1) NOT NULL DEFAULT ' ',
  mm_oranno integer NOT NULL DEFAULT 0, mm_orserie char(1) NOT NULL DEFAULT ' ',
  mm_ornum integer NOT NULL DEFAULT 0, mm_orriga integer NOT NULL DEFAULT 0,
  mm_prriga integer NOT NULL DEFAULT 0, mm_salcon char(1) NOT NULL DEFAULT ' ',
  mm_qtadisimp numeric(18,6) NOT NULL DEFAULT 0, mm_coldisimp numeric(18,6) NOT NULL DEFAULT 0,
  mm_valdisimp numeric(18,2) NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, mm_tipork, mm_anno, mm_serie, mm_numdoc, mm_riga));

CREATE TABLE keymag (
  codditt varchar(12) NOT NULL, km_tipork char(1) NOT NULL, km_anno integer NOT NULL,
  km_serie char(1) NOT NULL DEFAULT ' ', km_numdoc integer NOT NULL, km_riga integer NOT NULL,
  km_rigaid integer NOT NULL DEFAULT 1, km_magaz integer NOT NULL DEFAULT 1,
  km_codart varchar(50) NOT NULL DEFAULT '', km_conto integer NOT NULL DEFAULT 0,
  km_causale integer NOT NULL DEFAULT 0, km_aammgg date);
