-- The tables of the company database (SQLite). Each company's rows carry its code in codditt.
CREATE TABLE IF NOT EXISTS SETTINGS (st_codditt TEXT NOT NULL DEFAULT '', st_programma TEXT NOT NULL, st_sezione TEXT NOT NULL,
  st_sottosez TEXT NOT NULL, st_chiave TEXT NOT NULL, st_valore TEXT,
  PRIMARY KEY (st_codditt, st_programma, st_sezione, st_sottosez, st_chiave));
CREATE TABLE IF NOT EXISTS INSTID (ii_codditt TEXT NOT NULL, ii_tabella TEXT NOT NULL, ii_ultimo INTEGER NOT NULL DEFAULT 0,
  PRIMARY KEY (ii_codditt, ii_tabella));
-- Companies and their additional data (ac_lotti2 = 'S': alphanumeric lots).
CREATE TABLE IF NOT EXISTS ANADITT (codditt TEXT PRIMARY KEY, dt_ragsoc TEXT NOT NULL DEFAULT '');
CREATE TABLE IF NOT EXISTS ANADITAC (codditt TEXT PRIMARY KEY, ac_lotti2 TEXT NOT NULL DEFAULT 'N');
-- Customers (an_tipo 'C') and suppliers, their reliability (an_affidab) and destinations.
CREATE TABLE IF NOT EXISTS ANAGRA (codditt TEXT NOT NULL, an_conto INTEGER NOT NULL, an_tipo TEXT NOT NULL DEFAULT 'C',
  an_descr1 TEXT NOT NULL DEFAULT '', an_descr2 TEXT NOT NULL DEFAULT '', an_indir TEXT NOT NULL DEFAULT '',
  an_citta TEXT NOT NULL DEFAULT '', an_prov TEXT NOT NULL DEFAULT '', an_zona INTEGER NOT NULL DEFAULT 0,
  an_affidab INTEGER NOT NULL DEFAULT 0, PRIMARY KEY (codditt, an_conto));
CREATE TABLE IF NOT EXISTS DESTDIV (codditt TEXT NOT NULL, dd_conto INTEGER NOT NULL, dd_coddest INTEGER NOT NULL,
  dd_nomdest TEXT NOT NULL DEFAULT '', dd_nomdest2 TEXT NOT NULL DEFAULT '', dd_inddest TEXT NOT NULL DEFAULT '',
  dd_locdest TEXT NOT NULL DEFAULT '', dd_prodest TEXT NOT NULL DEFAULT '', PRIMARY KEY (codditt, dd_conto, dd_coddest));
-- Agents, zones, bill/invoice types, carriers, jobs, sizes.
CREATE TABLE IF NOT EXISTS TABCAGE (codditt TEXT NOT NULL, tb_codcage INTEGER NOT NULL, tb_descage TEXT NOT NULL DEFAULT '', PRIMARY KEY (codditt, tb_codcage));
CREATE TABLE IF NOT EXISTS TABZONE (codditt TEXT NOT NULL, tb_codzone INTEGER NOT NULL, tb_deszone TEXT NOT NULL DEFAULT '', PRIMARY KEY (codditt, tb_codzone));
CREATE TABLE IF NOT EXISTS TABTPBF (codditt TEXT NOT NULL, tb_codtpbf INTEGER NOT NULL, tb_destpbf TEXT NOT NULL DEFAULT '', PRIMARY KEY (codditt, tb_codtpbf));
CREATE TABLE IF NOT EXISTS TABVETT (codditt TEXT NOT NULL, tb_codvett INTEGER NOT NULL, tb_desvett TEXT NOT NULL DEFAULT '', PRIMARY KEY (codditt, tb_codvett));
CREATE TABLE IF NOT EXISTS COMMESS (codditt TEXT NOT NULL, co_comme INTEGER NOT NULL, co_descr1 TEXT NOT NULL DEFAULT '', PRIMARY KEY (codditt, co_comme));
CREATE TABLE IF NOT EXISTS TABTAGL (codditt TEXT NOT NULL, tb_codtagl INTEGER NOT NULL, tb_destagl TEXT NOT NULL DEFAULT '', PRIMARY KEY (codditt, tb_codtagl));
-- Articles (ar_tipo: the kind of article), their phases and lots.
CREATE TABLE IF NOT EXISTS ARTICO (codditt TEXT NOT NULL, ar_codart TEXT NOT NULL, ar_descr TEXT NOT NULL DEFAULT '',
  ar_tipo TEXT NOT NULL DEFAULT 'N', PRIMARY KEY (codditt, ar_codart));
CREATE TABLE IF NOT EXISTS ARTFASI (codditt TEXT NOT NULL, af_codart TEXT NOT NULL, af_fase INTEGER NOT NULL,
  af_descr TEXT NOT NULL DEFAULT '', PRIMARY KEY (codditt, af_codart, af_fase));
CREATE TABLE IF NOT EXISTS ANALOTTI (codditt TEXT NOT NULL, alo_codart TEXT NOT NULL, alo_lotto INTEGER NOT NULL,
  alo_lottox TEXT NOT NULL DEFAULT '', alo_descr TEXT NOT NULL DEFAULT '', PRIMARY KEY (codditt, alo_codart, alo_lotto));
-- Document numbering: the last number used for a type, series and year.
CREATE TABLE IF NOT EXISTS TABNUMA (codditt TEXT NOT NULL, tb_tipork TEXT NOT NULL, tb_serie TEXT NOT NULL, tb_anno INTEGER NOT NULL,
  tb_numero INTEGER NOT NULL DEFAULT 0, PRIMARY KEY (codditt, tb_tipork, tb_serie, tb_anno));
-- Commitment headers and rows. td_tipork: R customers, X transfer, Y production; td_confermato and
-- mo_confermato 'S' when confirmed; td_soloasaldo 'S' when the order is fulfilled in full only;
-- mo_flevas 'C' when the row is closed.
CREATE TABLE IF NOT EXISTS TESTORD (codditt TEXT NOT NULL, td_tipork TEXT NOT NULL DEFAULT 'R', td_anno INTEGER NOT NULL,
  td_serie TEXT NOT NULL DEFAULT ' ', td_numord INTEGER NOT NULL, td_conto INTEGER NOT NULL DEFAULT 0, td_datord DATETIME,
  td_tipobf INTEGER NOT NULL DEFAULT 0, td_codcage INTEGER NOT NULL DEFAULT 0, td_confermato TEXT NOT NULL DEFAULT 'N',
  td_soloasaldo TEXT NOT NULL DEFAULT 'N', PRIMARY KEY (codditt, td_tipork, td_anno, td_serie, td_numord));
CREATE TABLE IF NOT EXISTS MOVORD (codditt TEXT NOT NULL, mo_tipork TEXT NOT NULL DEFAULT 'R', mo_anno INTEGER NOT NULL,
  mo_serie TEXT NOT NULL DEFAULT ' ', mo_numord INTEGER NOT NULL, mo_riga INTEGER NOT NULL, mo_codart TEXT NOT NULL DEFAULT '',
  mo_magaz INTEGER NOT NULL DEFAULT 1, mo_datcons DATETIME, mo_quant DECIMAL NOT NULL DEFAULT 0, mo_quaeva DECIMAL NOT NULL DEFAULT 0,
  mo_flevas TEXT NOT NULL DEFAULT ' ', mo_commeca INTEGER NOT NULL DEFAULT 0, mo_confermato TEXT NOT NULL DEFAULT 'N',
  PRIMARY KEY (codditt, mo_tipork, mo_anno, mo_serie, mo_numord, mo_riga));
-- The orders chosen by number for one use of the selection (instid).
CREATE TABLE IF NOT EXISTS TTOLTOMO (codditt TEXT NOT NULL, instid INTEGER NOT NULL, tt_anno INTEGER NOT NULL,
  tt_serie TEXT NOT NULL, tt_numord INTEGER NOT NULL);
-- The host's work table of the rows proposed for fulfilment (mn_mmquant, mn_mmcolli, mn_mmflevas:
-- quantity, packages and "fulfilled in full" proposed).
CREATE TABLE IF NOT EXISTS TTMOPERNP (codditt TEXT NOT NULL, mn_anno INTEGER NOT NULL DEFAULT 0, mn_serie TEXT NOT NULL DEFAULT ' ',
  mn_numord INTEGER NOT NULL, mn_riga INTEGER NOT NULL, mn_rigaa INTEGER NOT NULL DEFAULT 0, mn_conto INTEGER NOT NULL DEFAULT 0,
  mn_descr1 TEXT NOT NULL DEFAULT '', mn_coddest INTEGER NOT NULL DEFAULT 0, mn_codart TEXT NOT NULL DEFAULT '',
  mn_descr TEXT NOT NULL DEFAULT '', mn_datord DATETIME, mn_datcons DATETIME, mn_quant DECIMAL NOT NULL DEFAULT 0,
  mn_quaeva DECIMAL NOT NULL DEFAULT 0, mn_quapre DECIMAL NOT NULL DEFAULT 0, mn_mmquant DECIMAL NOT NULL DEFAULT 0,
  mn_mmflevas TEXT NOT NULL DEFAULT 'C', mn_colli DECIMAL NOT NULL DEFAULT 0, mn_coleva DECIMAL NOT NULL DEFAULT 0,
  mn_colpre DECIMAL NOT NULL DEFAULT 0, mn_mmcolli DECIMAL NOT NULL DEFAULT 0, mn_commeca INTEGER NOT NULL DEFAULT 0,
  mn_lotto INTEGER NOT NULL DEFAULT 0, mn_fase INTEGER NOT NULL DEFAULT 0, mn_tcindtagl INTEGER NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, mn_anno, mn_serie, mn_numord, mn_riga, mn_rigaa));
