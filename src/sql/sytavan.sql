-- The 15gradi module's database objects on PostgreSQL: its own tables and the hh columns it
-- reads on the host's tables (run after the host's script).

-- Host tables: the module's columns
ALTER TABLE anagra ADD COLUMN an_hhaccisa varchar(18) NOT NULL DEFAULT '',
  ADD COLUMN an_hhaccisa2 varchar(18) NOT NULL DEFAULT '',
  ADD COLUMN an_hhcertificatoesenzione varchar(255) NOT NULL DEFAULT '',
  ADD COLUMN an_hhdestinead integer NOT NULL DEFAULT 0,
  ADD COLUMN an_hhluogodestead integer NOT NULL DEFAULT 0,
  ADD COLUMN an_hhstatoaccisa varchar(3) NOT NULL DEFAULT '',
  ADD COLUMN an_hhtipodestinazione smallint NOT NULL DEFAULT 0,
  ADD COLUMN an_hhtipomessaggio smallint NOT NULL DEFAULT 0,
  ADD COLUMN an_hhufficiodestinazione varchar(8) NOT NULL DEFAULT '',
  ADD COLUMN an_hhflpromo char(1) NOT NULL DEFAULT 'N';

ALTER TABLE destdiv ADD COLUMN dd_hhaccisa varchar(18) NOT NULL DEFAULT '';

ALTER TABLE artico ADD COLUMN ar_hhvuoto char(1) NOT NULL DEFAULT 'N',
  ADD COLUMN ar_hhcoddbvuotiforn varchar(50) NOT NULL DEFAULT '',
  ADD COLUMN ar_hhcodcategoria varchar(10) NOT NULL DEFAULT '',
  ADD COLUMN ar_hhcodstatofisico varchar(10) NOT NULL DEFAULT '',
  ADD COLUMN ar_hhgradalc numeric(9,2) NOT NULL DEFAULT 0,
  ADD COLUMN ar_hhgradalcpot numeric(9,2) NOT NULL DEFAULT 0,
  ADD COLUMN ar_hhgradalctot numeric(9,2) NOT NULL DEFAULT 0,
  ADD COLUMN ar_hhmassavolumica numeric(9,4) NOT NULL DEFAULT 0,
  ADD COLUMN ar_hhcpa varchar(10) NOT NULL DEFAULT '',
  ADD COLUMN ar_hhcadd varchar(10) NOT NULL DEFAULT '',
  ADD COLUMN ar_hhcodDOPIGP varchar(10) NOT NULL DEFAULT '',
  ADD COLUMN ar_hhcodebacchus varchar(20) NOT NULL DEFAULT '',
  ADD COLUMN ar_hhtaric varchar(20) NOT NULL DEFAULT '';

ALTER TABLE tabtpbf ADD COLUMN tb_hhgestvuoti char(1) NOT NULL DEFAULT 'N';

ALTER TABLE testmag ADD COLUMN tm_codhhtd integer NOT NULL DEFAULT 0,
  ADD COLUMN tm_codhhod varchar(10) NOT NULL DEFAULT '',
  ADD COLUMN tm_hhcommittente char(1) NOT NULL DEFAULT 'N',
  ADD COLUMN tm_hhcontocommit integer NOT NULL DEFAULT 0,
  ADD COLUMN tm_hhnumerogiustificativo varchar(30) NOT NULL DEFAULT '',
  ADD COLUMN tm_hhaggcontrop integer NOT NULL DEFAULT 0,
  ADD COLUMN tm_hhprogdis integer NOT NULL DEFAULT 0,
  ADD COLUMN tm_hhseqdis integer NOT NULL DEFAULT 0,
  ADD COLUMN tm_hhannodis integer NOT NULL DEFAULT 0,
  ADD COLUMN tm_hhda varchar(21) NOT NULL DEFAULT ' ',
  ADD COLUMN tm_hhdaa varchar(21) NOT NULL DEFAULT ' ',
  ADD COLUMN tm_hhdamezzo varchar(50) NOT NULL DEFAULT '',
  ADD COLUMN tm_hhdatarga varchar(20) NOT NULL DEFAULT '',
  ADD COLUMN tm_hhdacond varchar(50) NOT NULL DEFAULT '',
  ADD COLUMN tm_hhdaindir varchar(100) NOT NULL DEFAULT '',
  ADD COLUMN tm_hhcmrnumero varchar(20) NOT NULL DEFAULT '',
  ADD COLUMN tm_hhcmrmotrice varchar(20) NOT NULL DEFAULT '',
  ADD COLUMN tm_hhcmrrimorchio varchar(20) NOT NULL DEFAULT '',
  ADD COLUMN tm_hhstaracc char(1) NOT NULL DEFAULT 'N';

ALTER TABLE movmag ADD COLUMN mm_codhhcn smallint NOT NULL DEFAULT 0,
  ADD COLUMN mm_hhdescont varchar(40) NOT NULL DEFAULT '',
  ADD COLUMN mm_hhdisbase char(1) NOT NULL DEFAULT 'N',
  ADD COLUMN mm_hhstarmaf char(1) NOT NULL DEFAULT 'N',
  ADD COLUMN mm_hhstarmaf2 char(1) NOT NULL DEFAULT 'N',
  ADD COLUMN mm_hhstarimb char(1) NOT NULL DEFAULT 'N',
  ADD COLUMN mm_hhstarfriz char(1) NOT NULL DEFAULT 'N',
  ADD COLUMN mm_hhstarspum char(1) NOT NULL DEFAULT 'N',
  ADD COLUMN mm_hhstarmcr char(1) NOT NULL DEFAULT 'N',
  ADD COLUMN mm_hhstarvin char(1) NOT NULL DEFAULT 'N',
  ADD COLUMN mm_hhfltelematico char(1) NOT NULL DEFAULT 'N',
  ADD COLUMN mm_hhflrigaconf char(1) NOT NULL DEFAULT 'N',
  ADD COLUMN mm_hhcalo numeric(18,6) NOT NULL DEFAULT 0,
  ADD COLUMN mm_hhcapacita numeric(18,6) NOT NULL DEFAULT 0,
  ADD COLUMN mm_hhvasca integer NOT NULL DEFAULT 0,
  ADD COLUMN mm_hhelencovasi varchar(100) NOT NULL DEFAULT '',
  ADD COLUMN mm_hhcuvee varchar(30) NOT NULL DEFAULT '',
  ADD COLUMN mm_hhnatcolli varchar(20) NOT NULL DEFAULT '',
  ADD COLUMN mm_hhmanip varchar(20) NOT NULL DEFAULT '',
  ADD COLUMN mm_hhzonavit varchar(20) NOT NULL DEFAULT '',
  ADD COLUMN mm_hhparmcr varchar(12) NOT NULL DEFAULT '',
  ADD COLUMN mm_hhmassavol numeric(9,4) NOT NULL DEFAULT 0,
  ADD COLUMN mm_hhrifrigatpbf integer NOT NULL DEFAULT 0,
  ADD COLUMN mm_hhalcolpot numeric(9,2) NOT NULL DEFAULT 0,
  ADD COLUMN mm_hhalcoleff numeric(9,2) NOT NULL DEFAULT 0,
  ADD COLUMN mm_hhalcoltot numeric(9,2) NOT NULL DEFAULT 0;

ALTER TABLE testord ADD COLUMN td_hhaggcontrop integer NOT NULL DEFAULT 0,
  ADD COLUMN td_hhprogdis integer NOT NULL DEFAULT 0,
  ADD COLUMN td_hhseqdis integer NOT NULL DEFAULT 0,
  ADD COLUMN td_hhannodis integer NOT NULL DEFAULT 0;

ALTER TABLE movord ADD COLUMN mo_codhhcn smallint NOT NULL DEFAULT 0,
  ADD COLUMN mo_hhfldisbase char(1) NOT NULL DEFAULT 'N',
  ADD COLUMN mo_hhflrigaconf char(1) NOT NULL DEFAULT 'N';

-- The module's own tables
CREATE TABLE testhhdaa (
  codditt varchar(12) NOT NULL, tm_coddibe integer NOT NULL DEFAULT 1, tm_hhconto integer NOT NULL DEFAULT 0,
  tm_hhtipork char(1) NOT NULL, tm_hhanno integer NOT NULL, tm_hhserie char(1) NOT NULL DEFAULT ' ',
  tm_hhnumdoc integer NOT NULL, tm_hhnumdaa varchar(21) NOT NULL DEFAULT ' ', tm_hhdatdoc date,
  tm_hhalffat char(1) NOT NULL DEFAULT ' ', tm_hhnumfat varchar(35) NOT NULL DEFAULT '', tm_hhdatfat date,
  tm_hhcons1 varchar(100) NOT NULL DEFAULT '', tm_hhcons2 varchar(100) NOT NULL DEFAULT '',
  tm_hhcons3 varchar(100) NOT NULL DEFAULT '', tm_hhdurata varchar(20) NOT NULL DEFAULT '',
  tm_hhfirma varchar(50) NOT NULL DEFAULT '', tm_hhcittasped varchar(50) NOT NULL DEFAULT '',
  tm_hhaltridati varchar(255) NOT NULL DEFAULT '', tm_hhdatacalce date,
  tm_hhnumeroarc varchar(21) NOT NULL DEFAULT '', tm_hhumtrasporto char(1) NOT NULL DEFAULT 'D',
  tm_hhduratatrasporto smallint NOT NULL DEFAULT 0, tm_hhresponsabile smallint NOT NULL DEFAULT 0,
  tm_hhtrasportomod smallint NOT NULL DEFAULT 0, tm_hhtrasportopiva varchar(35) NOT NULL DEFAULT '',
  tm_hhtrasportodenominazione varchar(182) NOT NULL DEFAULT '', tm_hhtrasportoindirizzo varchar(65) NOT NULL DEFAULT '',
  tm_hhtrasportoncivico varchar(11) NOT NULL DEFAULT '', tm_hhtrasportocap varchar(10) NOT NULL DEFAULT '',
  tm_hhtrasportocitta varchar(50) NOT NULL DEFAULT '', tm_hhtrasportolingua varchar(2) NOT NULL DEFAULT '',
  tm_hhtipologiaspeditore smallint NOT NULL DEFAULT 0, tm_hhtrasportounita smallint NOT NULL DEFAULT 0,
  tm_hhtrasportotarga varchar(35) NOT NULL DEFAULT '', tm_hhdatachiusura date,
  tm_hhesitospedizione smallint NOT NULL DEFAULT 0, tm_hhtrasportoinfo varchar(350) NOT NULL DEFAULT '',
  tm_hhtrasportoinfolingua varchar(2) NOT NULL DEFAULT '', tm_hhdataemissione date,
  tm_hhaccisa varchar(18) NOT NULL DEFAULT '', tm_hhaccisa2 varchar(18) NOT NULL DEFAULT '',
  tm_hhdestdenominazione varchar(182) NOT NULL DEFAULT '', tm_hhdestindirizzo varchar(65) NOT NULL DEFAULT '',
  tm_hhdestnumcivico varchar(11) NOT NULL DEFAULT '', tm_hhdestcap varchar(10) NOT NULL DEFAULT '',
  tm_hhdestcitta varchar(50) NOT NULL DEFAULT '', tm_hhdestlingua varchar(2) NOT NULL DEFAULT '',
  tm_hhluogodestdenominazione varchar(182) NOT NULL DEFAULT '', tm_hhluogodestindirizzo varchar(65) NOT NULL DEFAULT '',
  tm_hhluogodestnumcivico varchar(11) NOT NULL DEFAULT '', tm_hhluogodestcap varchar(10) NOT NULL DEFAULT '',
  tm_hhluogodestcitta varchar(50) NOT NULL DEFAULT '', tm_hhluogodestlingua varchar(2) NOT NULL DEFAULT '',
  tm_hhstatoaccisa varchar(3) NOT NULL DEFAULT '', tm_hhtipodestinazione smallint NOT NULL DEFAULT 0,
  tm_hhtipomessaggio smallint NOT NULL DEFAULT 0, tm_hhcertificatoesenzione varchar(255) NOT NULL DEFAULT '',
  tm_hhufficiodestinazione varchar(8) NOT NULL DEFAULT '', tm_hhdeststato varchar(3) NOT NULL DEFAULT '',
  tm_hhluogodeststato varchar(3) NOT NULL DEFAULT '');

CREATE TABLE movhhvuo (
  codditt varchar(12) NOT NULL, mvv_tipork char(1) NOT NULL, mvv_anno integer NOT NULL,
  mvv_serie char(1) NOT NULL DEFAULT ' ', mvv_numdoc integer NOT NULL, mvv_tipo char(1) NOT NULL,
  mvv_codart varchar(50) NOT NULL, mvv_conto integer NOT NULL, mvv_datdoc date, mvv_datreg date,
  mvv_quant numeric(18,6) NOT NULL DEFAULT 0, mvv_prezzo numeric(18,6) NOT NULL DEFAULT 0,
  mvv_flreg char(1) NOT NULL DEFAULT 'N', mvv_tiporkfat char(1) NOT NULL DEFAULT ' ',
  mvv_annfat integer NOT NULL DEFAULT 0, mvv_alffat char(1) NOT NULL DEFAULT ' ',
  mvv_numfat integer NOT NULL DEFAULT 0);

CREATE TABLE salhhvuo (
  codditt varchar(12) NOT NULL, sv_conto integer NOT NULL, sv_codart varchar(50) NOT NULL,
  sv_consegnati_sto numeric(18,6) NOT NULL DEFAULT 0, sv_resi_sto numeric(18,6) NOT NULL DEFAULT 0,
  sv_consegnati numeric(18,6) NOT NULL DEFAULT 0, sv_resi numeric(18,6) NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, sv_conto, sv_codart));

CREATE TABLE movhhpromo (
  codditt varchar(12) NOT NULL, mpr_conto integer NOT NULL, mpr_tipork char(1) NOT NULL DEFAULT ' ',
  mpr_anno integer NOT NULL DEFAULT 0, mpr_serie char(1) NOT NULL DEFAULT ' ',
  mpr_numdoc integer NOT NULL DEFAULT 0, mpr_punti integer NOT NULL DEFAULT 0,
  mpr_flag char(1) NOT NULL DEFAULT 'N');

CREATE TABLE tabhhtd (codditt varchar(12) NOT NULL, tb_codhhtd integer NOT NULL, tb_deshhtd varchar(60) NOT NULL DEFAULT '', PRIMARY KEY (codditt, tb_codhhtd));
CREATE TABLE tabhhod (codditt varchar(12) NOT NULL, tb_codhhod integer NOT NULL, tb_deshhod varchar(60) NOT NULL DEFAULT '', PRIMARY KEY (codditt, tb_codhhod));
CREATE TABLE tabhhct (codditt varchar(12) NOT NULL, tb_codhhct varchar(10) NOT NULL, tb_deshhct varchar(60) NOT NULL DEFAULT '', PRIMARY KEY (codditt, tb_codhhct));
CREATE TABLE tabhhsf (codditt varchar(12) NOT NULL, tb_codhhsf varchar(10) NOT NULL, tb_deshhsf varchar(60) NOT NULL DEFAULT '', PRIMARY KEY (codditt, tb_codhhsf));
CREATE TABLE tabhhdi (codditt varchar(12) NOT NULL, tb_codhhdi varchar(10) NOT NULL, tb_deshhdi varchar(60) NOT NULL DEFAULT '', PRIMARY KEY (codditt, tb_codhhdi));

CREATE TABLE tabhhcn (
  codditt varchar(12) NOT NULL, tb_codhhcn smallint NOT NULL, tb_deshhcn varchar(40) NOT NULL DEFAULT '',
  tb_pezzi integer NOT NULL DEFAULT 0, tb_peso numeric(18,6) NOT NULL DEFAULT 0,
  tb_codart varchar(50) NOT NULL DEFAULT '', PRIMARY KEY (codditt, tb_codhhcn));

CREATE TABLE tabhhva (
  codditt varchar(12) NOT NULL, tb_codhhva integer NOT NULL, tb_deshhva varchar(40) NOT NULL DEFAULT '',
  tb_capacita numeric(18,6) NOT NULL DEFAULT 0, PRIMARY KEY (codditt, tb_codhhva));

CREATE TABLE tabhhtpbf (
  codditt varchar(12) NOT NULL, tbf_codtpbf integer NOT NULL, tbf_riga integer NOT NULL,
  tbf_descr varchar(60) NOT NULL DEFAULT '', tbf_codcaum integer NOT NULL DEFAULT 0,
  tbf_calcolo char(1) NOT NULL DEFAULT ' ', tbf_vasca char(1) NOT NULL DEFAULT 'N',
  tbf_tipoop char(1) NOT NULL DEFAULT '0', tbf_opzionale char(1) NOT NULL DEFAULT 'N',
  tbf_elehhct varchar(100) NOT NULL DEFAULT '', tbf_codhhct varchar(10) NOT NULL DEFAULT '',
  tbf_codhhsf varchar(10) NOT NULL DEFAULT '', PRIMARY KEY (codditt, tbf_codtpbf, tbf_riga));

CREATE TABLE tabhhdibe (
  codditt varchar(12) NOT NULL, tb_coddibe integer NOT NULL,
  tb_codfiem integer NOT NULL DEFAULT 0, tb_codddtem integer NOT NULL DEFAULT 0,
  tb_codcorem integer NOT NULL DEFAULT 0, tb_codnadem integer NOT NULL DEFAULT 0,
  tb_codnacri integer NOT NULL DEFAULT 0, tb_codfiri integer NOT NULL DEFAULT 0,
  tb_codddtri integer NOT NULL DEFAULT 0, tb_codnacem integer NOT NULL DEFAULT 0,
  tb_codcp integer NOT NULL DEFAULT 0, tb_codsp integer NOT NULL DEFAULT 0,
  tb_codnp integer NOT NULL DEFAULT 0, tb_codbmi integer NOT NULL DEFAULT 0,
  tb_codacc varchar(18) NOT NULL DEFAULT '', tb_ufficiodoganale varchar(8) NOT NULL DEFAULT '',
  tb_tipologiagaranti smallint NOT NULL DEFAULT 0, tb_tipoimballaggio varchar(5) NOT NULL DEFAULT '',
  tb_speditoredenominazione varchar(182) NOT NULL DEFAULT '', tb_speditoreindirizzo varchar(65) NOT NULL DEFAULT '',
  tb_speditorenumerocivico varchar(11) NOT NULL DEFAULT '', tb_speditorecap varchar(10) NOT NULL DEFAULT '',
  tb_speditorelocalita varchar(50) NOT NULL DEFAULT '',
  tb_luogospedaccisa varchar(18) NOT NULL DEFAULT '', tb_luogospeddenominazione varchar(182) NOT NULL DEFAULT '',
  tb_luogospedindirizzo varchar(65) NOT NULL DEFAULT '', tb_luogospednumerocivico varchar(11) NOT NULL DEFAULT '',
  tb_luogospedcap varchar(10) NOT NULL DEFAULT '', tb_luogospedlocalita varchar(50) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_coddibe));

-- The empties balance (salhhvuo) follows the empties movements: delivered ('C') and returned
-- quantities of a customer's container are added when a movement is written, taken away when it
-- is removed.
CREATE FUNCTION movhhvuo_saldo() RETURNS trigger LANGUAGE plpgsql AS $$
BEGIN
  IF TG_OP IN ('UPDATE', 'DELETE') THEN
    UPDATE salhhvuo SET sv_consegnati = sv_consegnati - CASE WHEN OLD.mvv_tipo = 'C' THEN OLD.mvv_quant ELSE 0 END,
                        sv_resi = sv_resi - CASE WHEN OLD.mvv_tipo = 'C' THEN 0 ELSE OLD.mvv_quant END
     WHERE codditt = OLD.codditt AND sv_conto = OLD.mvv_conto AND sv_codart = OLD.mvv_codart;
  END IF;
  IF TG_OP IN ('INSERT', 'UPDATE') THEN
    INSERT INTO salhhvuo (codditt, sv_conto, sv_codart) VALUES (NEW.codditt, NEW.mvv_conto, NEW.mvv_codart) ON CONFLICT DO NOTHING;
    UPDATE salhhvuo SET sv_consegnati = sv_consegnati + CASE WHEN NEW.mvv_tipo = 'C' THEN NEW.mvv_quant ELSE 0 END,
                        sv_resi = sv_resi + CASE WHEN NEW.mvv_tipo = 'C' THEN 0 ELSE NEW.mvv_quant END
     WHERE codditt = NEW.codditt AND sv_conto = NEW.mvv_conto AND sv_codart = NEW.mvv_codart;
  END IF;
  RETURN NULL;
END $$;
CREATE TRIGGER movhhvuo_saldo AFTER INSERT OR UPDATE OR DELETE ON movhhvuo FOR EACH ROW EXECUTE FUNCTION movhhvuo_saldo();
