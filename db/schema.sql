-- PostgreSQL 15 schema standing in for the Oracle database of AdStocks and AdminAdStocks.
-- Column ORDER matters: the code inserts with "insert into T values(...)" (no column list) and
-- reads "select *" by position. Oracle DATE keeps the time, so dates are timestamp(0); Oracle
-- NUMBER divides exactly, so amounts and quantities are numeric; flags are smallint.
-- Loaded by db/start.sh into a new database owned by the role named in AdStocks.ini.

-- Oracle's TO_DATE gives a DATE with its time part; PostgreSQL's to_date drops the time. The
-- schema "ora" comes before pg_catalog in the database's search_path, so its to_date wins.
create schema ora;
-- (Read in UTC so that no wall-clock time is shifted by a daylight-saving change.)
create function ora.to_date(text, text) returns timestamp(0) language sql stable strict
  set timezone = 'UTC' as 'select pg_catalog.to_timestamp($1, $2)::timestamp(0)';
do $$ begin
  execute format('alter database %I set search_path = ora, pg_catalog, public', current_database());
end $$;

-- ===================== single-row parameter tables =====================
create table configuration (
  devise        varchar(5)   not null,   -- 0  default currency code (vgDevise)      [name unknown]
  util_cb       smallint     not null,   -- 1  0 no barcode, 1 use, 2 use+manage
  util_sign     smallint     not null,   -- 2
  col3          smallint,                -- 3  unknown / unused
  gest_rech     smallint     not null,   -- 4  vgUtilRechanges
  gest_stoc     smallint     not null,   -- 5  start-up/licence state (0 first run, 1 active)
  gest_acha     smallint,                -- 6  display decimals (null -> 3), the Admin's value 2..5
  tit_em_cde    varchar(255),            -- 7  (placement arbitrary)
  sign_mail     text,                    -- 8  (placement arbitrary)
  modele_pj     varchar(255),            -- 9  "zone d'echange" folder (vgZoneEchange) [inferred]
  util_bl       integer,                 -- 10 (placement arbitrary)
  limbs         timestamp(0),                    -- 11 start-up check timestamp(0)
  dd_bs         timestamp(0)         not null,   -- 12 (placement arbitrary) BS counter day
  dnum_bs       integer      not null,   -- 13 (placement arbitrary) BS counter of the day
  limmvts       timestamp(0),                    -- 14 start-up check timestamp(0) (= limbs - 50 days)
  note_limite   smallint     not null,   -- 15 vgNoteLimite                        [name unknown]
  ack_mail      integer      not null,   -- 16 (placement arbitrary) last automatic barcode no.
  limsuprhisto  timestamp(0),                    -- 17 (placement arbitrary) last history purge timestamp(0)
  limsuprcde    timestamp(0),                    -- 18 (placement arbitrary) last order purge timestamp(0)
  col19         integer,                 -- 19 unknown / unused
  col20         integer,                 -- 20 unknown / unused
  col21         integer,                 -- 21 unknown / unused
  col22         integer,                 -- 22 unknown / unused
  rspplages     smallint     not null,   -- 23 vgPlageBud (1 = enforce budget timestamp(0) range) [inferred]
  col24         integer,                 -- 24 unknown / unused
  ireserv1      integer                  -- 25 vgIntVoirDdP                         [inferred]
);

create table conf_email (
  server_smtp   varchar(255),            -- 0
  auth          smallint,                -- 1
  user_smtp     varchar(255),            -- 2 (also used as fallback sender address)
  passw_smtp    varchar(255),            -- 3
  typeenvoi     smallint not null,       -- 4 0 SMTP,1 mailto,2 command,3 Outlook
  numportsmtp   integer,                 -- 5
  phrase_cde    varchar(255),            -- 6
  phrase_desti  varchar(255),            -- 7
  phrase_sujet  varchar(255),            -- 8
  phrase_corps  varchar(255),            -- 9
  phrase_pj     varchar(255),            -- 10
  phrase_fin    varchar(255),            -- 11
  phrase_cc     varchar(255),            -- 12
  email_sign    varchar(255),            -- 13 [position inferred: only named column left]
  sep_desti     varchar(10)              -- 14
);

create table vocab (                       -- all 18 read with CStr(): must be NOT NULL
  nom_elem varchar(50) not null, nom_zone varchar(50) not null, nom_mag varchar(50) not null,
  nom_adr varchar(50) not null, nom_sect varchar(50) not null, nom_famel varchar(50) not null,
  nom_grfamel varchar(50) not null, nom_cc varchar(50) not null, nom_famp varchar(50) not null,
  nom_grfamp varchar(50) not null, nom_ds varchar(50) not null, nom_bs varchar(50) not null,
  nom_be varchar(50) not null, nom_idelem varchar(50) not null, nom_idsecel varchar(50) not null,
  nom_idpiece varchar(50) not null, nom_idsecpie varchar(50) not null, nom_cc_bs varchar(50) not null
);

create table reglesnotes (
  note_inti numeric not null, gestion_note_glob smallint not null,
  note_bonus numeric, loi_bonus smallint, point_bonus numeric,
  note_malus numeric, loi_malus smallint, point_malus numeric,
  g_audit_tiers smallint not null
);

create table utilisateurs (
  id_util   varchar(20) primary key,     -- 0 = left(mdp||nom,20) built by AdminAdStocks
  nom       varchar(50) not null,        -- 1 upper case
  prenom    varchar(50),                 -- 2
  mdp       varchar(50) not null,        -- 3 upper case when written by AdminAdStocks
  langage   smallint,                    -- 4
  col5      smallint,                    -- 5 unknown (insert writes 0)
  droits    varchar(60) not null,        -- 6 5 blocks of 10 chars '0'/'1'/'2'
  dr_admin  smallint not null,           -- 7
  numtel    varchar(20),                 -- 8
  numport   varchar(20),                 -- 9
  email     varchar(80),                 -- 10
  logi      smallint not null,           -- 11
  imprime   smallint not null,           -- 12
  ca_sign   numeric,                     -- 13
  col14     smallint                     -- 14 unknown (insert writes 1; admin shows ca_sign if >=0)
);

create table mod_cb (
  id_modcb varchar(50) primary key, rg_mod smallint, codif smallint, t_pap smallint, o_pap smallint,
  nblignes smallint, nbcol smallint, larg_etiq numeric, ht_etiq numeric, marge_sup numeric,
  marge_gau numeric, esp_hz numeric, esp_vert numeric, ht_barres numeric, v_barres smallint,
  v_cbarres smallint, v_id smallint, v_des smallint, v_reffab smallint, v_adr smallint, v_chpl smallint
);

create table modeles_imp (modele varchar(100) primary key, fichier varchar(255), num_mod numeric);

-- ===================== reference tables =====================
create table devises      (id_devise varchar(5) primary key, v_change numeric);
create table u_stocks     (id_unit varchar(50) primary key, des_unit varchar(50), val_conv numeric);
create table frequences   (id_freq varchar(50) primary key, valf numeric, type_vf smallint, valj numeric);
create table zmag         (id_zmag varchar(30) primary key, lib_zmag varchar(50));
create table magasins     (id_mag varchar(20) primary key, id_zmag varchar(30), lib_mag varchar(50));
create table ad_stockage  (id_mag varchar(20), id_adr varchar(20), des_adr varchar(80), primary key (id_mag, id_adr));
create table ccbs         (id_ccbs varchar(30) primary key, des_ccbs varchar(80));
create table sections     (id_section varchar(30) primary key, des_section varchar(80));
create table centre_charge(id_cc varchar(50) primary key, des_cc varchar(25));
create table metiers_tiers(id_mt varchar(30) primary key, lib_mt varchar(60));
create table gr_felem     (id_grpfam varchar(20) primary key, des_grpfam varchar(80));
create table felem        (id_grpfam varchar(20), id_felem varchar(25), des_felem varchar(80), primary key (id_grpfam, id_felem));
create table grf_pieces   (id_grfp varchar(20) primary key, des_grfp varchar(80));
create table fpieces      (id_grfp varchar(20), id_fp varchar(25), lib_fp varchar(80), id_cptimp varchar(30), primary key (id_grfp, id_fp));
create table gr_imp       (id_grimp varchar(30) primary key, des_grimp varchar(80));
create table cptes_imp    (id_cptimp varchar(30) primary key, id_grimp varchar(30), objet varchar(120), col3 varchar(120));
create table adr_fact     (id_adrfact varchar(10) primary key, adresse varchar(200), cp varchar(10), ville varchar(60), pays varchar(50), col5 varchar(50), adractive smallint);
create table adr_livr     (id_adrlivr varchar(10) primary key, adresse varchar(200), cp varchar(10), ville varchar(60), pays varchar(50), col5 varchar(50), adractive smallint);
create table matieres     (id_matiere varchar(50) primary key, des_mat varchar(255), v_coef numeric,
                           note_bonus numeric, loi_bonus smallint, point_bonus numeric,
                           note_malus numeric, loi_malus smallint, point_malus numeric);
create table intervenants (id_int varchar(30) primary key, nom_int varchar(30), prenom_int varchar(30), rem_int varchar(120),
                           present smallint, numtel varchar(20), numport varchar(20), email varchar(60));

-- ===================== third parties =====================
create table tiers (
  id_tiers varchar(40) primary key, id_devise varchar(5), nom_tiers varchar(50), id_compta varchar(40),
  adresse varchar(200), cp varchar(10), ville varchar(60), pays varchar(50), numtel varchar(20),
  numfax varchar(20), email varchar(80), delai numeric, comm text, c_paie varchar(250), c_livr varchar(150),
  v_remise numeric, v_tva numeric, suiviq smallint, points_tiers numeric, fourni smallint, fabri smallint,
  transport smallint, siret varchar(20), code_ape varchar(10), tva_intra varchar(30)
);
create table contacts (id_tiers varchar(40), nom_ct varchar(30), prenom_ct varchar(30), fonction_ct varchar(30),
                       numtel varchar(20), numport varchar(20), numfax varchar(20), email varchar(60),
                       primary key (id_tiers, nom_ct));
create table metiers_de (id_tiers varchar(40), id_mt varchar(30), primary key (id_tiers, id_mt));
create table audits (id_tiers varchar(40), dh_audit timestamp(0), objet varchar(255), emetteur varchar(50),
                     note_audit numeric, note_audit_brute numeric, primary key (id_tiers, dh_audit));
create table notes_audit (id_tiers varchar(40), dh_audit timestamp(0), id_matiere varchar(50), note_saisie numeric,
                          note_calc numeric, commentaire varchar(255), coef numeric,
                          primary key (id_tiers, dh_audit, id_matiere));

-- ===================== equipment tree =====================
create table elements (
  id_elem varchar(50) primary key, pn1 varchar(50), pn2 varchar(50), pn3 varchar(50), pn4 varchar(50),
  pn5 varchar(50), pn6 varchar(50), id_section varchar(30), id_grpfam varchar(20), id_felem varchar(25),
  id_second varchar(50), des_elem varchar(255), niv smallint not null, comm text, col14 smallint,
  utilisable smallint not null, date_mep timestamp(0), ref_compta varchar(50), repertoire varchar(255), f_image varchar(255)
);
create table fi_elem (id_elem varchar(50), tf_elem varchar(80), nom_fichier varchar(255), primary key (id_elem, tf_elem));

-- ===================== parts and stock =====================
create table pieces (
  id_piece varchar(50) primary key,  -- 0
  id_freq varchar(50),               -- 1
  id_unit varchar(50),               -- 2
  id_grfp varchar(20),               -- 3
  id_fp varchar(25),                 -- 4
  id_secpiece varchar(120),          -- 5
  des_piece varchar(150),            -- 6
  cbarres varchar(50),               -- 7
  comm text,                         -- 8
  champ_cb varchar(60),              -- 9
  nom_fab varchar(40),               -- 10 manufacturer = tiers.id_tiers
  ref_fab varchar(80),               -- 11
  prix numeric,                      -- 12 weighted average price
  qte_stock numeric not null,        -- 13
  col14 numeric,                     -- 14 unknown (insert writes 0)
  gest_stock smallint not null,      -- 15
  politique smallint not null,       -- 16
  seuil numeric,                     -- 17
  qt_achat numeric,                  -- 18
  qt_da numeric,                     -- 19
  qt_pcde numeric not null,          -- 20 [position inferred]
  qt_cde numeric not null,           -- 21
  ddinv timestamp(0),                        -- 22
  f_image varchar(255),              -- 23
  defmag varchar(20),                -- 24
  defadr varchar(20),                -- 25
  deg_criti smallint,                -- 26
  v_tva numeric,                     -- 27
  col28 smallint,                    -- 28 unknown (insert writes 1)
  immo smallint,                     -- 29 stored inverted (1 = unchecked)
  numcompta varchar(30),             -- 30
  aveclot smallint,                  -- 31
  col32 numeric                      -- 32 unknown (insert writes 0)
);
-- unique, not a primary key: a part created with an opening stock and no default store gets a
-- row with a NULL store (FrmCreaPieces, FrmPieces.EnregistrementEtStocks).
create table stock (id_piece varchar(50), id_mag varchar(20), id_adr varchar(20), qte_stockee numeric,
                    unique (id_piece, id_mag, id_adr));
create table lots (numlotp varchar(30), id_piece varchar(50), id_mag varchar(20), id_adr varchar(20),
                   daterecept timestamp(0), dateperemp timestamp(0), qteinit numeric, qterest numeric,
                   primary key (numlotp, id_piece, id_mag, id_adr));
create table rechanges (id_piece varchar(50), id_rech varchar(50), priorite smallint, commentaire varchar(255),
                        primary key (id_piece, id_rech));
create table pieces_elem (id_piece varchar(50), id_elem varchar(50), qte numeric, commentaire varchar(255),
                          primary key (id_piece, id_elem));
create table catalogues (id_tiers varchar(40), id_piece varchar(50), prix_cat numeric, v_remise numeric,
                         devise varchar(5), delai numeric, ref_tiers varchar(50), id_unite varchar(50),
                         vconv_u numeric, v_tva numeric, commentaire varchar(255), col11 smallint,
                         primary key (id_tiers, id_piece));
create table mvts_pieces (
  id_piece varchar(50) not null, objet varchar(255), date_ev timestamp(0) not null, qte numeric, vstock_res numeric,
  prix numeric,            -- 5 unit cost [name unknown]
  element varchar(50), numcde varchar(20), numligne integer, idmag varchar(20), idadr varchar(20),
  id_interv varchar(50),   -- 11 requester id or user name
  col12 varchar(50),       -- 12 unknown (always null)
  numbs varchar(50), typemouv smallint,
  col15 varchar(20),       -- 15 unknown name: inventory id for typemouv 7
  numlot varchar(30), dateperemption timestamp(0)
);
create table pieces_sorties (id_piece varchar(50), dh_sortie timestamp(0), col2 varchar(50), qte numeric,
                             id_interv varchar(50), element varchar(50), idmag varchar(20), idadr varchar(20),
                             idbs varchar(50), primary key (id_piece, dh_sortie));
create table dempieces (id_piece varchar(50), d_besoin timestamp(0), qte numeric, objet varchar(255), priorite smallint,
                        emetteur varchar(101), element varchar(50), dcde timestamp(0), numcde varchar(20),
                        qt_cde numeric not null, qte_recue numeric not null, primary key (id_piece, d_besoin));
create table besoins (id_piece varchar(50), dbes timestamp(0), qte_mvt numeric, id_mag varchar(20), id_adr varchar(20),
                      id_elem varchar(50), num_doc varchar(50), n_cde varchar(20), objet varchar(255), type_bes smallint);
create table inventaires (id_inv varchar(20) primary key, d_inv timestamp(0), lib_inv varchar(80), auteur_inv varchar(101),
                          dcrea_inv timestamp(0), typ_inv smallint, id_mag varchar(20), id_adr varchar(20), etat_inv smallint);
create table lignes_inv (id_inv varchar(20), id_linv integer, id_piece varchar(50), maga varchar(20), adr varchar(20),
                         etat_linv smallint, qte_theo numeric, qte_comptee numeric, dinv_linv timestamp(0),
                         primary key (id_inv, id_linv));

-- ===================== purchasing =====================
create table budgets_cdes (id_cptimp varchar(30), date_inf timestamp(0), date_sup timestamp(0), etat_bud smallint, val_prev numeric,
                           val_dep numeric, comm varchar(255), nbmois smallint, col8 smallint,
                           primary key (id_cptimp, date_inf, date_sup));
create table commandes (
  n_cde varchar(20) primary key, id_cc varchar(50), id_devise varchar(5), id_tiers varchar(40), id_adrlivr varchar(10),
  id_adrfact varchar(10), id_cptimp varchar(30), date_inf timestamp(0), date_sup timestamp(0), comm text, dcde timestamp(0), dlivrdem timestamp(0),
  emetteur varchar(101), nomdestitiers varchar(30), priorite smallint, etat_cde smallint not null,
  mt_cde numeric,          -- 16 [position inferred]
  remise numeric, mtav_ded numeric, frais_cde numeric, v_tva numeric, c_paie varchar(250), c_livr varchar(150),
  col23 numeric,           -- 23 unknown (0)
  dt_offre timestamp(0), offre varchar(20),
  col26 varchar(50),       -- 26 unknown (null)
  d_fact timestamp(0), reffact varchar(20), mt_fact numeric, mt_paye numeric, rem_interne varchar(120), num_cpta varchar(20),
  v_change numeric,
  depbud smallint,         -- 34 [position inferred]
  col35 numeric, col36 numeric
);
create table lignes (
  n_cde varchar(20), id_ligne integer, id_piece varchar(50), id_unit varchar(50), id_cptimp varchar(30),
  date_inf timestamp(0), date_sup timestamp(0), dlprev timestamp(0), type_ligne smallint not null, vol_cde numeric, prix numeric,
  v_remise numeric, v_tva numeric, ref_tiers varchar(50), comm text, qt_livr numeric, qt_alivrer numeric,
  vconv_u numeric, dd_livr timestamp(0), qtefact numeric, lib_mo varchar(255), mt_prev numeric,
  mt_actu numeric,         -- 22 [position inferred]
  mt_fact numeric,
  depbud smallint,         -- 24 [position inferred]
  primary key (n_cde, id_ligne)
);

-- ===================== requests (DS) and exit slips (BS) =====================
create table ds (id_elem varchar(50), num_ds varchar(30), num_dsext varchar(30), objet varchar(255), comm text,
                 dcrea_ds timestamp(0), dldem timestamp(0), dlanc timestamp(0), col8 timestamp(0), priorite smallint, demandeur varchar(30),
                 etat smallint, adrlivrds varchar(255), primary key (num_ds, id_elem));
create table lignes_ds (id_elem varchar(50), num_ds varchar(30), nl_ds integer, id_piece varchar(50), qte_ds numeric,
                        objet varchar(255), etat smallint, id_mag varchar(20), id_adr varchar(20),
                        primary key (num_ds, id_elem, nl_ds));
create table bs (id_elem varchar(50), num_bs varchar(50), n_ext_bs varchar(255), objet varchar(255), comm text,
                 dcrea_bs timestamp(0), dldem timestamp(0), dfin_bs timestamp(0), priorite smallint, etat smallint not null, demandeur varchar(30),
                 col11 smallint, numds varchar(30), col13 smallint, col14 smallint, id_ccbs varchar(30),
                 primary key (num_bs, id_elem));
create table lignes_bs (id_elem varchar(50), num_bs varchar(50), nl_bs integer, id_piece varchar(50), qte_bs numeric,
                        objet varchar(255), qs_bs numeric not null, etat smallint not null, ddate timestamp(0), id_mag varchar(20),
                        id_adr varchar(20), cout numeric not null, col12 varchar(50),
                        primary key (num_bs, id_elem, nl_bs));
create table adr_bs (id_elem varchar(50), num_bs varchar(50), nl_bs integer, id_mag varchar(20), id_adr varchar(20),
                     qte_sort numeric, d_sort timestamp(0), prix numeric,
                     primary key (num_bs, id_elem, nl_bs, id_mag, id_adr));

create table messages (date_emis timestamp(0), message text, emetteur varchar(101), desti varchar(101),
                       etat_mess smallint, priorite smallint);   -- no key: duplicates are normal

-- ===================== foreign keys the code's deletes rely on =====================
-- "on delete cascade" where the code deletes only the header and expects its lines gone; a plain
-- key where the code's error path handles the refusal. "on update cascade" where the code renames
-- a header's key and keeps (then reads) its lines under the new key.
-- S16 modifying an audit deletes it and re-inserts its scores; S16 delete; A5 purge of audits.
alter table notes_audit add foreign key (id_tiers, dh_audit) references audits (id_tiers, dh_audit) on delete cascade;
-- S36 order delete (frmcommandes) and A5 purge; an order's number is renamed in FRMENTETECDE.
alter table lignes add foreign key (n_cde) references commandes (n_cde) on delete cascade on update cascade;
-- S51 DS delete; a DS's number and equipment are renamed in FrmDS.
alter table lignes_ds add foreign key (num_ds, id_elem) references ds (num_ds, id_elem) on delete cascade on update cascade;
-- S58 BS delete and A4 purge; a BS's equipment is changed in FrmCreaBS.
alter table lignes_bs add foreign key (num_bs, id_elem) references bs (num_bs, id_elem) on delete cascade on update cascade;
-- A BS line's issue places go with the line (FrmSortiePiecesBS deletes a line only); FrmCreaAdrBS renumbers a line.
alter table adr_bs add foreign key (num_bs, id_elem, nl_bs) references lignes_bs (num_bs, id_elem, nl_bs)
  on delete cascade on update cascade;
-- Modifying an audit (S16) finds each of its scores' criterion in the edit grid, so a used criterion's delete
-- (FrmDElem, message 73) is refused; a renamed criterion (FrmDElem) carries its scores.
alter table notes_audit add foreign key (id_matiere) references matieres (id_matiere) on update cascade;
-- S45 inventory delete.
alter table lignes_inv add foreign key (id_inv) references inventaires (id_inv) on delete cascade;
-- S65 a budget used by orders is refused, and FrmBudgets asks whether to detach them; budgets are
-- renamed (account or dates) in FrmBudgets and FrmDElem with the orders kept.
alter table commandes add foreign key (id_cptimp, date_inf, date_sup) references budgets_cdes (id_cptimp, date_inf, date_sup)
  on update cascade;
alter table lignes add foreign key (id_cptimp, date_inf, date_sup) references budgets_cdes (id_cptimp, date_inf, date_sup)
  on update cascade;
