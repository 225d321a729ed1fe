-- LS_Taux_2_0: rates, factors and configuration, built by the build (sqlite3) into the SQLite file
-- LS_Taux_2_0.mdb beside the program, which reads it through stubs/OleDb.
-- ALL RATES, FACTORS, LIMITS AND MESSAGES HERE ARE MADE UP: one plain formula per family over small
-- lists of keys. They let every lookup find exactly one row; they are no insurer's figures.
-- Keys as the code sends them: sex M/F, smoker N/S (C under 18 in the term tables), classes
-- 1A 2A 3A 4A B C, carences 030 060 090, periods 2 5 65 (PAIRE C: 6 12 24 months).

-- Lists of keys (k_*), kept in the file: the disability rate tables below are views over them.
CREATE TABLE k_age (a INTEGER PRIMARY KEY);
WITH RECURSIVE r(a) AS (SELECT 0 UNION ALL SELECT a + 1 FROM r WHERE a < 80) INSERT INTO k_age SELECT a FROM r;
CREATE TABLE k_sexe (s TEXT(1) COLLATE NOCASE, k INTEGER);
INSERT INTO k_sexe VALUES ('M', 1), ('F', 0);
CREATE TABLE k_fumeur (f TEXT(1) COLLATE NOCASE, k INTEGER);
INSERT INTO k_fumeur VALUES ('N', 0), ('S', 1), ('C', 0);
CREATE TABLE k_classe (c TEXT(2) COLLATE NOCASE, k INTEGER);
INSERT INTO k_classe VALUES ('1A', 0), ('2A', 1), ('3A', 2), ('4A', 3), ('B', 4), ('C', 5);
CREATE TABLE k_carence (c TEXT(3) COLLATE NOCASE, k INTEGER);
INSERT INTO k_carence VALUES ('030', 2), ('060', 1), ('090', 0);
CREATE TABLE k_periode (g TEXT(1), p INTEGER, k INTEGER);
INSERT INTO k_periode VALUES ('A', 2, 0), ('A', 5, 1), ('A', 65, 2), ('C', 6, 0), ('C', 12, 1), ('C', 24, 2);
-- Plan codes of each disability table (t = its column prefix, g = its periods, m = its scale).
CREATE TABLE k_plan (t TEXT(4), p TEXT(5) COLLATE NOCASE, g TEXT(1), m DOUBLE);
INSERT INTO k_plan VALUES
  ('ITR', 'DIA65', 'A', 6), ('ITR', 'DIA10', 'A', 5), ('ITR', 'DIA75', 'A', 7), ('AV', 'DVIE', 'A', 0.15),
  ('AV', 'DVI75', 'A', 0.18), ('GA', 'DGA65', 'A', 3), ('GA', 'DGA10', 'A', 2.5), ('PH', 'DPH65', 'A', 1),
  ('PH', 'DPH10', 'A', 0.8), ('INP', 'DP665', 'A', 2), ('INP', 'DP265', 'A', 2.4), ('INP', 'DP610', 'A', 1.8),
  ('INP', 'DP210', 'A', 2.2), ('RP', 'D15RP', 'A', 10), ('RP', 'DRP6P', 'A', 12), ('IR', 'DPR65', 'A', 1),
  ('IR', 'DPR10', 'A', 0.8), ('VIH', 'DVH65', 'A', 0.5), ('VIH', 'DVH10', 'A', 0.4), ('PIN', 'DDT65', 'A', 1),
  ('PIN', 'DDT10', 'A', 0.8), ('CRC', 'DIE65', 'A', 1.2), ('CRC', 'DIE10', 'A', 1),
  ('ACM', 'IA65N', 'A', 6), ('ACM', 'IA10N', 'A', 5), ('ACM', 'IA65I', 'A', 6.5), ('ACM', 'IA10I', 'A', 5.5),
  ('PAV', 'PAV', 'A', 0.15), ('PGA', 'GA65', 'A', 3), ('PGA', 'GA10', 'A', 2.5), ('PPH', 'PH65N', 'A', 1),
  ('PPH', 'PH10N', 'A', 0.8), ('PPH', 'PH65I', 'A', 1.1), ('PPH', 'PH10I', 'A', 0.9), ('PINP', 'I665N', 'A', 2),
  ('PINP', 'I265N', 'A', 2.4), ('PINP', 'I610N', 'A', 1.8), ('PINP', 'I210N', 'A', 2.2), ('PINP', 'I665I', 'A', 2.1),
  ('PINP', 'I265I', 'A', 2.5), ('PINP', 'I610I', 'A', 1.9), ('PINP', 'I210I', 'A', 2.3), ('INR', 'IR65N', 'A', 1.5),
  ('INR', 'IR10N', 'A', 1.2), ('INR', 'IR65I', 'A', 1.6), ('INR', 'IR10I', 'A', 1.3), ('NDX', 'IN65N', 'A', 0.7),
  ('NDX', 'IN10N', 'A', 0.6), ('NDX', 'IN65I', 'A', 0.8), ('NDX', 'IN10I', 'A', 0.7), ('PIR', 'PR65N', 'A', 1),
  ('PIR', 'PR10N', 'A', 0.8), ('PIR', 'PR65I', 'A', 1.1), ('PIR', 'PR10I', 'A', 0.9), ('PVIH', 'VIH6N', 'A', 0.5),
  ('PVIH', 'VIH1N', 'A', 0.4), ('PVIH', 'VIH6I', 'A', 0.6), ('PVIH', 'VIH1I', 'A', 0.5), ('PRP', 'RDP10', 'A', 10),
  ('PRP', '9RP6P', 'A', 12), ('AMC', '', 'A', 40), ('DMA', '', 'A', 0.5), ('ACC', 'IAN', 'A', 4),
  ('CFG', 'FG65', 'C', 4), ('CFG', 'FG10', 'C', 3.5), ('CIP', 'FP65', 'C', 2), ('CIP', 'FP10', 'C', 1.8),
  ('CVP', 'FVIH6', 'C', 0.5), ('CVP', 'FVIH1', 'C', 0.4), ('CGA', 'FGA65', 'C', 3), ('CGA', 'FGA10', 'C', 2.5);
-- Every key of every disability table, ages 16 to 65, with the one made-up formula (per 100 of cover).
CREATE VIEW k_taux AS
SELECT pl.t, pl.p AS plan, a.a AS age, s.s AS sexe, f.f AS fumeur, cl.c AS classe, ca.c AS carence, pe.p AS periode,
  round(pl.m * (1 + 0.04 * (a.a - 16)) * (1 + 0.5 * f.k) * (1 + 0.1 * s.k) * (1 + 0.1 * cl.k) * (1 + 0.1 * ca.k)
    * (1 + 0.1 * pe.k), 4) AS taux
FROM k_plan pl JOIN k_periode pe ON pe.g = pl.g, k_age a, k_sexe s, k_fumeur f, k_classe cl, k_carence ca
WHERE a.a BETWEEN 16 AND 65 AND f.f <> 'C';

-- The disability rate tables (700 000 rows as tables) are views of k_taux, one row per key.
-- ASSUR-DETTE (M_AssDette).
CREATE VIEW t_AssDet_InvTotRen AS SELECT plan AS ITR_CdPlan, fumeur AS ITR_CdFumeur, sexe AS ITR_CdSexe,
  periode AS ITR_Periode_stb1, carence AS ITR_Carence_stb2, classe AS ITR_Classe_stb3, age AS ITR_Age,
  periode AS ITR_Duree, taux AS ITR_PrimeBase FROM k_taux WHERE t = 'ITR';
CREATE VIEW t_AssDet_AssVie AS SELECT plan AS AV_CdPlan, age AS AV_Age, sexe AS AV_CdSexe, fumeur AS AV_CdFumeur,
  periode AS AV_Periode_stb1, taux AS AV_PrimeBase FROM k_taux WHERE t = 'AV' AND classe = '1A' AND carence = '090';
CREATE VIEW t_AssDet_GarAssurabil AS SELECT plan AS GA_CdPlan, age AS GA_Age, sexe AS GA_CdSexe, fumeur AS GA_CdFumeur,
  classe AS GA_Classe_stb3, carence AS GA_Carence_stb2, periode AS GA_Periode_stb1, taux AS GA_PrimeBase
  FROM k_taux WHERE t = 'GA';
CREATE VIEW t_AssDet_ProfHabituel AS SELECT plan AS PH_CdPlan, age AS PH_Age, sexe AS PH_CdSexe, fumeur AS PH_CdFumeur,
  classe AS PH_Classe_stb3, carence AS PH_Carence_stb2, periode AS PH_Periode_stb1, taux AS PH_PrimeBase
  FROM k_taux WHERE t = 'PH';
CREATE VIEW t_AssDet_InvalPartiel AS SELECT plan AS INP_CdPlan, age AS INP_Age, sexe AS INP_CdSexe,
  fumeur AS INP_CdFumeur, classe AS INP_Classe_stb3, carence AS INP_Carence_stb2, periode AS INP_Periode_stb1,
  taux AS INP_PrimeBase FROM k_taux WHERE t = 'INP';
-- D15RP is read by class and carence too; DRP6P by age, sex and smoker only (class and carence empty).
CREATE VIEW t_AssDet_RembPrime_15_Ans AS SELECT plan AS RP_CdPlan, age AS RP_Age, sexe AS RP_CdSexe,
  fumeur AS RP_CdFumeur, (CASE plan WHEN 'DRP6P' THEN '' ELSE carence END) COLLATE NOCASE AS RP_Carence_stb2,
  (CASE plan WHEN 'DRP6P' THEN '' ELSE classe END) COLLATE NOCASE AS RP_Classe_stb3, taux AS RP_PrimeBase
  FROM k_taux WHERE t = 'RP' AND periode = 2 AND (plan = 'D15RP' OR (classe = '1A' AND carence = '090'));
CREATE VIEW t_AssDet_IndemRetro AS SELECT plan AS IR_CdPlan, age AS IR_Age, sexe AS IR_CdSexe, fumeur AS IR_CdFumeur,
  classe AS IR_Classe_stb3, carence AS IR_Carence_stb2, periode AS IR_Periode_stb1, taux AS IR_PrimeBase
  FROM k_taux WHERE t = 'IR';
CREATE VIEW t_AssDet_VIH_Prof AS SELECT plan AS VIH_CdPlan, age AS VIH_Age, sexe AS VIH_CdSexe, fumeur AS VIH_CdFumeur,
  classe AS VIH_Classe_stb3, carence AS VIH_Carence_stb2, periode AS VIH_Periode_stb1, taux AS VIH_PrimeBase
  FROM k_taux WHERE t = 'VIH';
CREATE VIEW t_AssDet_ProlongInv AS SELECT age AS PIN_Age, sexe AS PIN_CdSexe, fumeur AS PIN_CdFumeur,
  taux AS PIN_PrimeBase, plan AS PIN_CdPlan, classe AS PIN_Classe_stb3, carence AS PIN_Carence_stb2,
  periode AS PIN_Periode_stb1 FROM k_taux WHERE t = 'PIN';
CREATE VIEW t_AssDet_CreanceConj AS SELECT age AS CRC_Age, sexe AS CRC_CdSexe, fumeur AS CRC_CdFumeur,
  taux AS CRC_PrimeBase, plan AS CRC_CdPlan, classe AS CRC_Classe_stb3, carence AS CRC_Carence_stb2,
  periode AS CRC_Periode_stb1 FROM k_taux WHERE t = 'CRC';

-- PAIRE A, B and C (M_Paire*, M_PAIRE*).
CREATE VIEW t_Pair_A_Base_AccM AS SELECT plan AS ACM_CdPlan, fumeur AS ACM_CdFumeur, sexe AS ACM_CdSexe,
  periode AS ACM_Periode_stb1, carence AS ACM_Carence_stb2, classe AS ACM_Classe_stb3, age AS ACM_Age,
  periode AS ACM_Duree, taux AS ACM_PrimeBase FROM k_taux WHERE t = 'ACM';
CREATE VIEW t_Pair_A_AssVie AS SELECT plan AS AV_CdPlan, age AS AV_Age, sexe AS AV_CdSexe, fumeur AS AV_CdFumeur,
  periode AS AV_Periode_stb1, taux AS AV_PrimeBase FROM k_taux WHERE t = 'PAV' AND classe = '1A' AND carence = '090';
CREATE VIEW t_Pair_A_GarAssurabil AS SELECT plan AS GA_CdPlan, age AS GA_Age, sexe AS GA_CdSexe, fumeur AS GA_CdFumeur,
  classe AS GA_Classe_stb3, carence AS GA_Carence_stb2, periode AS GA_Periode_stb1, taux AS GA_PrimeBase
  FROM k_taux WHERE t = 'PGA';
CREATE VIEW t_Pair_A_ProfHabituel AS SELECT plan AS PH_CdPlan, age AS PH_Age, sexe AS PH_CdSexe, fumeur AS PH_CdFumeur,
  classe AS PH_Classe_stb3, carence AS PH_Carence_stb2, periode AS PH_Periode_stb1, taux AS PH_PrimeBase
  FROM k_taux WHERE t = 'PPH';
CREATE VIEW t_Pair_A_InvalPartiel AS SELECT plan AS INP_CdPlan, age AS INP_Age, sexe AS INP_CdSexe,
  fumeur AS INP_CdFumeur, classe AS INP_Classe_stb3, carence AS INP_Carence_stb2, periode AS INP_Periode_stb1,
  taux AS INP_PrimeBase FROM k_taux WHERE t = 'PINP';
CREATE VIEW t_Pair_A_InvalResiduel AS SELECT plan AS INR_CdPlan, age AS INR_Age, sexe AS INR_CdSexe,
  fumeur AS INR_CdFumeur, classe AS INR_Classe_stb3, carence AS INR_Carence_stb2, periode AS INR_Periode_stb1,
  taux AS INR_PrimeBase FROM k_taux WHERE t = 'INR';
CREATE VIEW t_Pair_A_Indexation AS SELECT plan AS NDX_CdPlan, age AS NDX_Age, sexe AS NDX_CdSexe,
  fumeur AS NDX_CdFumeur, classe AS NDX_Classe_stb3, carence AS NDX_Carence_stb2, periode AS NDX_Periode_stb1,
  taux AS NDX_PrimeBase FROM k_taux WHERE t = 'NDX';
CREATE VIEW t_Pair_A_IndemRetro AS SELECT plan AS IR_CdPlan, age AS IR_Age, sexe AS IR_CdSexe, fumeur AS IR_CdFumeur,
  classe AS IR_Classe_stb3, carence AS IR_Carence_stb2, periode AS IR_Periode_stb1, taux AS IR_PrimeBase
  FROM k_taux WHERE t = 'PIR';
CREATE VIEW t_Pair_A_VIH_Prof AS SELECT plan AS VIH_CdPlan, age AS VIH_Age, sexe AS VIH_CdSexe, fumeur AS VIH_CdFumeur,
  classe AS VIH_Classe_stb3, carence AS VIH_Carence_stb2, periode AS VIH_Periode_stb1, taux AS VIH_PrimeBase
  FROM k_taux WHERE t = 'PVIH';
-- RDP10 is read by class and carence too; 9RP6P by age, sex and smoker only (class and carence empty).
CREATE VIEW t_Pair_A_RembPrime_10_Ans AS SELECT plan AS RP_CdPlan, age AS RP_Age, sexe AS RP_CdSexe,
  fumeur AS RP_CdFumeur, (CASE plan WHEN '9RP6P' THEN '' ELSE carence END) COLLATE NOCASE AS RP_Carence_stb2, taux AS RP_PrimeBase,
  round(taux * 1.1, 4) AS RP_PrimeBase_Apres1erDec2010, (CASE plan WHEN '9RP6P' THEN '' ELSE classe END) COLLATE NOCASE AS RP_Classe_stb3
  FROM k_taux WHERE t = 'PRP' AND periode = 2 AND (plan = 'RDP10' OR (classe = '1A' AND carence = '090'));
-- AMC_PrimeBase is a flat premium; DMA_PrimeBase is per 1000 of coverage.
CREATE VIEW t_Pair_A_AssMalComp AS SELECT age AS AMC_Age, sexe AS AMC_CdSexe, fumeur AS AMC_CdFumeur,
  taux AS AMC_PrimeBase FROM k_taux WHERE t = 'AMC' AND periode = 2 AND classe = '1A' AND carence = '090';
CREATE VIEW t_Pair_A_DMA AS SELECT age AS DMA_Age, sexe AS DMA_CdSexe, fumeur AS DMA_CdFumeur, taux AS DMA_PrimeBase
  FROM k_taux WHERE t = 'DMA' AND periode = 2 AND classe = '1A' AND carence = '090';
-- PAIRE B: period 2 and carence 090 are the only ones the code asks for.
CREATE VIEW t_Pair_B_Base_Acc AS SELECT plan AS ACC_CdPlan, age AS ACC_Age, sexe AS ACC_CdSexe, fumeur AS ACC_CdFumeur,
  periode AS ACC_Periode_stb1, carence AS ACC_Carence_stb2, classe AS ACC_Classe_stb3, taux AS ACC_PrimeBase
  FROM k_taux WHERE t = 'ACC' AND periode = 2 AND carence = '090';
CREATE VIEW t_Pair_C_FraisGeneraux AS SELECT plan AS CFG_CdPlan, age AS CFG_Age, sexe AS CFG_CdSexe,
  fumeur AS CFG_CdFumeur, classe AS CFG_Classe_stb3, carence AS CFG_Carence_stb2, taux AS CFG_PrimeBase,
  periode AS CFG_Periode_stb1 FROM k_taux WHERE t = 'CFG';
CREATE VIEW t_Pair_C_InvalPartiel AS SELECT plan AS CIP_CdPlan, age AS CIP_Age, sexe AS CIP_CdSexe,
  fumeur AS CIP_CdFumeur, classe AS CIP_Classe_stb3, carence AS CIP_Carence_stb2, periode AS CIP_Periode_stb1,
  taux AS CIP_PrimeBase FROM k_taux WHERE t = 'CIP';
CREATE VIEW t_Pair_C_VIH_Prof AS SELECT plan AS CVP_CdPlan, age AS CVP_Age, sexe AS CVP_CdSexe, fumeur AS CVP_CdFumeur,
  classe AS CVP_Classe_stb3, carence AS CVP_Carence_stb2, taux AS CVP_PrimeBase, periode AS CVP_Periode_stb1
  FROM k_taux WHERE t = 'CVP';
CREATE VIEW t_Pair_C_GarAssurabil AS SELECT plan AS CGA_CdPlan, age AS CGA_Age, sexe AS CGA_CdSexe,
  fumeur AS CGA_CdFumeur, classe AS CGA_Classe_stb3, carence AS CGA_Carence_stb2, taux AS CGA_PrimeBase,
  periode AS CGA_Periode_stb1 FROM k_taux WHERE t = 'CGA';
-- Highest monthly benefit per class and age band (program A), and per annual salary band of 10 000
-- (the last one from 290 000 to 10 000 000): 5 % of the band's top, 3 % when taxable, less for classes B to 4A.
CREATE TABLE t_Pair_Prest_Max_Classe (APM_CdClasse TEXT(2) COLLATE NOCASE, APM_NbAgeMin INTEGER, APM_NbAgeMax INTEGER,
  APM_MtPrestMaxClasse CURRENCY);
WITH g(amin, amax, f) AS (VALUES (0, 44, 1.0), (45, 54, 0.8), (55, 120, 0.6))
INSERT INTO t_Pair_Prest_Max_Classe SELECT c, amin, amax, round((6000 - 800 * k) * f) FROM k_classe, g;
-- Program C's highest overhead amount per class and age band: 100 times A's, from 120 000 to 600 000.
CREATE TABLE t_Pair_C_Max_Classe (CPM_CdClasse TEXT(2) COLLATE NOCASE, CPM_NbAgeMin INTEGER, CPM_NbAgeMax INTEGER,
  CPM_MtPrestMaxClasse CURRENCY);
INSERT INTO t_Pair_C_Max_Classe SELECT APM_CdClasse, APM_NbAgeMin, APM_NbAgeMax, APM_MtPrestMaxClasse * 100 FROM t_Pair_Prest_Max_Classe;
CREATE TABLE t_Pair_Prest_MAX_Salaire (PMS_NoRec INTEGER PRIMARY KEY, PMS_SalMin CURRENCY, PMS_SalMax CURRENCY,
  PMS_B_MtMax_Imp_N CURRENCY, PMS_B_MtMax_Imp_O CURRENCY, PMS_1A_MtMax_Imp_N CURRENCY, PMS_1A_MtMax_Imp_O CURRENCY,
  PMS_2A_MtMax_Imp_N CURRENCY, PMS_2A_MtMax_Imp_O CURRENCY, PMS_3A_MtMax_Imp_N CURRENCY, PMS_3A_MtMax_Imp_O CURRENCY,
  PMS_4A_MtMax_Imp_N CURRENCY, PMS_4A_MtMax_Imp_O CURRENCY);
WITH RECURSIVE b(n) AS (SELECT 1 UNION ALL SELECT n + 1 FROM b WHERE n < 30)
INSERT INTO t_Pair_Prest_MAX_Salaire SELECT n, (n - 1) * 10000, CASE n WHEN 30 THEN 10000000 ELSE n * 10000 - 0.01 END, n * 500 * 0.7, n * 300 * 0.7,
  n * 500, n * 300, n * 500 * 0.95, n * 300 * 0.95, n * 500 * 0.9, n * 300 * 0.9, n * 500 * 0.8, n * 300 * 0.8
FROM b;

-- Term products T10-T20 (CTps2T10_T20) and MG (CTempMgTaux): TAUX per 1000, by issue age (C under
-- 18) and years since issue (DUREE, a multiple of the term, of 15 too for TV30R as the RDP report steps
-- by 15, while the attained age stays under 80 or 75), amount band STB1 ('', 01, 02, 03).
CREATE TEMP TABLE v_terme (p TEXT, n INTEGER, m REAL);
INSERT INTO v_terme VALUES ('TV10R', 10, 1.0), ('TV15R', 15, 1.1), ('TV20R', 20, 1.2), ('TV25R', 25, 1.3),
  ('TV30R', 30, 1.4), ('TV80N', 80, 2.0);
WITH m(p, n, m) AS (VALUES ('T10', 10, 1.0), ('T15', 15, 1.1), ('T20', 20, 1.2), ('T25', 25, 1.3), ('T30', 30, 1.4),
  ('T75', 75, 2.0)), t(c, f) AS (VALUES ('M', 1.5), ('V', 1.8), ('R', 2.2)), x(c, f) AS (VALUES ('4', 1.0), ('5', 1.3))
INSERT INTO v_terme SELECT m.p || t.c || x.c, n, m * t.f * x.f FROM m, t, x;
CREATE TEMP TABLE v_bande (b TEXT, k INTEGER);
INSERT INTO v_bande VALUES ('', 0), ('01', 1), ('02', 2), ('03', 3);
CREATE TEMP VIEW v_terme_taux AS
SELECT a.a AS age, d.a AS duree, tm.p AS plan, s.s AS sexe, f.f AS fumeur, b.b AS stb1,
  round(tm.m * (0.8 + 0.08 * (a.a + d.a)) * (1 + 0.8 * f.k) * (1 + 0.2 * s.k) * (1 - 0.08 * b.k), 2) AS taux
FROM v_terme tm, k_age a, k_age d, k_sexe s, k_fumeur f, v_bande b
WHERE (d.a % tm.n = 0 OR (tm.p = 'TV30R' AND d.a % 15 = 0)) AND (a.a < 18) = (f.f = 'C') AND a.a + d.a < CASE WHEN tm.p LIKE 'TV%' THEN 80 ELSE 75 END;
CREATE TABLE t_t10t20vie (AGE INTEGER, DUREE INTEGER, CD_PLAN TEXT(5) COLLATE NOCASE, SEXE TEXT(1) COLLATE NOCASE,
  FUMEUR TEXT(1) COLLATE NOCASE, STB1 TEXT(2) COLLATE NOCASE, TAUX DOUBLE,
  PRIMARY KEY (AGE, DUREE, CD_PLAN, SEXE, FUMEUR, STB1)) WITHOUT ROWID;
INSERT INTO t_t10t20vie SELECT * FROM v_terme_taux WHERE plan LIKE 'TV%' AND age <= 70;
CREATE TABLE t_tmg (AGE INTEGER, DUREE INTEGER, CD_PLAN TEXT(5) COLLATE NOCASE, SEXE TEXT(1) COLLATE NOCASE,
  FUMEUR TEXT(1) COLLATE NOCASE, STB1 TEXT(2) COLLATE NOCASE, TAUX DOUBLE,
  PRIMARY KEY (AGE, DUREE, CD_PLAN, SEXE, FUMEUR, STB1)) WITHOUT ROWID;
INSERT INTO t_tmg SELECT * FROM v_terme_taux WHERE plan NOT LIKE 'TV%' AND age <= 65;
-- Riders by issue age: DMA (TAUX/100 per 1000), waiver of premium (TAUX/10000 of the premiums),
-- return of premium (TAUX/100 of the premiums; RP1 to 15 years, RP6 to 65).
CREATE TEMP VIEW v_avenant AS
SELECT a.a AS age, s.s AS sexe, f.f AS fumeur, s.k AS ks, f.k AS kf FROM k_age a, k_sexe s, k_fumeur f
WHERE (a.a < 18) = (f.f = 'C') AND a.a <= 70;
CREATE TABLE t_t10t20dma (AGE INTEGER, CD_PLAN TEXT(5) COLLATE NOCASE, SEXE TEXT(1) COLLATE NOCASE,
  FUMEUR TEXT(1) COLLATE NOCASE, TAUX DOUBLE, PRIMARY KEY (AGE, CD_PLAN, SEXE, FUMEUR)) WITHOUT ROWID;
INSERT INTO t_t10t20dma SELECT age, 'TVDMA', sexe, fumeur, round(50 + age * (1 + 0.2 * ks), 2) FROM v_avenant;
CREATE TABLE t_t10t20exo (AGE INTEGER, CD_PLAN TEXT(5) COLLATE NOCASE, SEXE TEXT(1) COLLATE NOCASE,
  FUMEUR TEXT(1) COLLATE NOCASE, TAUX DOUBLE, PRIMARY KEY (AGE, CD_PLAN, SEXE, FUMEUR)) WITHOUT ROWID;
INSERT INTO t_t10t20exo SELECT age, 'TVEPA', sexe, fumeur, round(300 + 5 * age * (1 + 0.3 * kf), 2) FROM v_avenant;
CREATE TABLE t_t10t20rdp (AGE INTEGER, CD_PLAN TEXT(5) COLLATE NOCASE, SEXE TEXT(1) COLLATE NOCASE,
  FUMEUR TEXT(1) COLLATE NOCASE, TAUX DOUBLE, PRIMARY KEY (AGE, CD_PLAN, SEXE, FUMEUR)) WITHOUT ROWID;
WITH r(p, m) AS (VALUES ('TVRP1', 1.0), ('TVRP6', 1.5))
INSERT INTO t_t10t20rdp SELECT age, p, sexe, fumeur, round(m * (20 + 0.5 * age), 2) FROM v_avenant, r;
CREATE TABLE t_tmgdma (AGE INTEGER, CD_PLAN TEXT(5) COLLATE NOCASE, SEXE TEXT(1) COLLATE NOCASE,
  FUMEUR TEXT(1) COLLATE NOCASE, TAUX DOUBLE, PRIMARY KEY (AGE, CD_PLAN, SEXE, FUMEUR)) WITHOUT ROWID;
INSERT INTO t_tmgdma SELECT age, 'TMDMA', sexe, fumeur, round(50 + age * (1 + 0.2 * ks), 2) FROM v_avenant;
CREATE TABLE t_tmgexo (AGE INTEGER, CD_PLAN TEXT(5) COLLATE NOCASE, SEXE TEXT(1) COLLATE NOCASE,
  FUMEUR TEXT(1) COLLATE NOCASE, TAUX DOUBLE, PRIMARY KEY (AGE, CD_PLAN, SEXE, FUMEUR)) WITHOUT ROWID;
INSERT INTO t_tmgexo SELECT age, 'TMEPA', sexe, fumeur, round(320 + 5 * age * (1 + 0.3 * kf), 2) FROM v_avenant;
CREATE TABLE t_tmgrdp (AGE INTEGER, CD_PLAN TEXT(5) COLLATE NOCASE, SEXE TEXT(1) COLLATE NOCASE,
  FUMEUR TEXT(1) COLLATE NOCASE, TAUX DOUBLE, PRIMARY KEY (AGE, CD_PLAN, SEXE, FUMEUR)) WITHOUT ROWID;
WITH r(p, m) AS (VALUES ('TMRP1', 1.0), ('TMRP6', 1.5))
INSERT INTO t_tmgrdp SELECT age, p, sexe, fumeur, round(m * (25 + 0.5 * age), 2) FROM v_avenant, r;
-- Net cost of insurance per 1000 (reports): T80 to age 65, T15 and T30 over 15 and 30 years; Tranche
-- 1 (< 100 000), 2 (< 250 000), 3.
CREATE TABLE t_t10t20cnap (Cd_Plan TEXT(5) COLLATE NOCASE, Sexe TEXT(1) COLLATE NOCASE, Fumeur TEXT(1) COLLATE NOCASE,
  Age INTEGER, Duree INTEGER, Tranche INTEGER, CNAP DOUBLE,
  PRIMARY KEY (Cd_Plan, Sexe, Fumeur, Age, Duree, Tranche)) WITHOUT ROWID;
WITH c(p) AS (VALUES ('TV15R'), ('TV30R'), ('TV80N')), n(t) AS (VALUES (1), (2), (3)), u(d) AS (SELECT a FROM k_age WHERE a > 0)
INSERT INTO t_t10t20cnap SELECT DISTINCT p, sexe, fumeur, age, d, t,
  round((2 + 0.1 * (age + d)) * (1 + 0.6 * kf) * (1.1 - 0.05 * t), 2)
FROM v_avenant, c, n, u WHERE d IN (15, 30) OR (p = 'TV80N' AND d = 65 - age);
-- Underwriting requirements shown by the T10-T20 report, read by position (5 French, 6 English).
CREATE TABLE t_t10t20_Exigences (Id INTEGER PRIMARY KEY, Age_Min INTEGER, Age_Max INTEGER, Montant_Min CURRENCY,
  Montant_Max CURRENCY, Message_Fr TEXT(255) COLLATE NOCASE, Message_En TEXT(255) COLLATE NOCASE);
INSERT INTO t_t10t20_Exigences VALUES
  (1, 0, 40, 0, 500000, 'Déclaration d''assurabilité', 'Statement of insurability'),
  (2, 0, 40, 500000.01, 99999999, 'Examen paramédical et analyses', 'Paramedical exam and tests'),
  (3, 41, 120, 0, 250000, 'Examen paramédical', 'Paramedical exam'),
  (4, 41, 120, 250000.01, 99999999, 'Examen paramédical, analyses et ECG', 'Paramedical exam, tests and ECG');

-- PAGE (M_Page): tables loaded whole at start-up and filtered in memory.
CREATE TEMP TABLE v_duree (d INTEGER, k INTEGER);
INSERT INTO v_duree VALUES (12, 0), (24, 1), (60, 2), (650, 3);
CREATE TEMP TABLE v_jours (c INTEGER, k INTEGER);
INSERT INTO v_jours VALUES (1, 6), (7, 5), (14, 4), (30, 3), (60, 2), (90, 1), (120, 0);
CREATE TEMP TABLE v_tranche_age (amin INTEGER, amax INTEGER, k INTEGER);
INSERT INTO v_tranche_age VALUES (0, 29, 0), (30, 39, 1), (40, 49, 2), (50, 59, 3), (60, 120, 4);
CREATE TABLE t_Page_INV_B_Acc_N_Integ (PageB_NbDuree INTEGER, PageB_NbCarence INTEGER, PageB_MtPrime_Plus CURRENCY);
INSERT INTO t_Page_INV_B_Acc_N_Integ SELECT d, c, round(1.5 * (1 + 0.3 * d.k) * (1 + 0.15 * j.k), 2) FROM v_duree d, v_jours j;
CREATE TABLE t_Page_INV_C_Acc_O_Integ (PageC_NbDuree INTEGER, PageC_NbCarence INTEGER, PageC_MtPrime_Plus CURRENCY);
INSERT INTO t_Page_INV_C_Acc_O_Integ SELECT d, c, round(1.8 * (1 + 0.3 * d.k) * (1 + 0.15 * j.k), 2) FROM v_duree d, v_jours j;
CREATE TABLE t_Page_INV_D_Acc_60ans (PageD_NbDuree INTEGER, PageD_NbCarence INTEGER, PageD_MtPrime CURRENCY);
INSERT INTO t_Page_INV_D_Acc_60ans SELECT d, c, round(2.0 * (1 + 0.3 * d.k) * (1 + 0.15 * j.k), 2) FROM v_duree d, v_jours j;
CREATE TABLE t_Page_INV_E_Mal_N_Integ (PageE_NbAgeMin INTEGER, PageE_NbAgeMax INTEGER, PageE_NbDuree INTEGER,
  PageE_NbCarence INTEGER, PageE_MtPrime_Plus CURRENCY);
INSERT INTO t_Page_INV_E_Mal_N_Integ SELECT amin, amax, d, c, round(2.5 * (1 + 0.25 * t.k) * (1 + 0.3 * d.k) * (1 + 0.15 * j.k), 2)
FROM v_tranche_age t, v_duree d, v_jours j;
CREATE TABLE t_Page_INV_F_Mal_O_Integ (PageF_NbAgeMin INTEGER, PageF_NbAgeMax INTEGER, PageF_NbDuree INTEGER,
  PageF_NbCarence INTEGER, PageF_MtPrime_Plus CURRENCY);
INSERT INTO t_Page_INV_F_Mal_O_Integ SELECT amin, amax, d, c, round(3.0 * (1 + 0.25 * t.k) * (1 + 0.3 * d.k) * (1 + 0.15 * j.k), 2)
FROM v_tranche_age t, v_duree d, v_jours j;
CREATE TABLE t_Page_HOS_J_Hos_Acc_Mal (PageJ_NbAgeMin INTEGER, PageJ_NbAgeMax INTEGER, PageJ_MtIndemniteParJour INTEGER,
  PageJ_MtPrime CURRENCY);
CREATE TABLE t_Page_HOS_I_Hos_Acc (PageI_NbAgeMin INTEGER, PageI_NbAgeMax INTEGER, PageI_MtIndemniteParJour INTEGER,
  PageI_MtPrime CURRENCY);
WITH i(m) AS (VALUES (25), (50), (75), (100), (150), (200))
INSERT INTO t_Page_HOS_J_Hos_Acc_Mal SELECT amin, amax, m, round(m * 0.9 * (1 + 0.2 * k), 2) FROM v_tranche_age, i;
WITH i(m) AS (VALUES (25), (50), (75), (100), (150), (200))
INSERT INTO t_Page_HOS_I_Hos_Acc SELECT amin, amax, m, round(m * 0.4 * (1 + 0.1 * k), 2) FROM v_tranche_age, i;
CREATE TABLE t_Page_HOS_H_RembF_Acc_Mal (PageH_NbAgeMin INTEGER, PageH_NbAgeMax INTEGER, PageH_MtPrimeIndiv_Homme CURRENCY,
  PageH_MtPrimeIndiv_Femme CURRENCY, PageH_MtPrimeFamiliale CURRENCY, PageH_MtPrimeCouple CURRENCY,
  PageH_MtPrimeMono CURRENCY);
INSERT INTO t_Page_HOS_H_RembF_Acc_Mal SELECT amin, amax, 120 + 20 * k, 130 + 20 * k, 300 + 40 * k, 240 + 40 * k, 180 + 30 * k
FROM v_tranche_age;
CREATE TABLE t_Page_HOS_G_RembF_Acc (PageG_NbAgeMin INTEGER, PageG_NbAgeMax INTEGER, PageG_MtPrimeIndividuelle CURRENCY,
  PageG_MtPrimeFamiliale CURRENCY, PageG_MtPrimeCouple CURRENCY, PageG_MtPrimeMono CURRENCY);
INSERT INTO t_Page_HOS_G_RembF_Acc SELECT amin, amax, 60 + 10 * k, 150 + 20 * k, 120 + 20 * k, 90 + 15 * k FROM v_tranche_age;
CREATE TABLE t_Page_HOS_K_Aut_Deces (PageK_NbAgeMin INTEGER, PageK_NbAgeMax INTEGER, PageK_MtIndemniteDeces INTEGER,
  PageK_MtIndemniteMutilation INTEGER, PageK_MtPrime CURRENCY);
WITH i(m) AS (VALUES (10000), (25000), (50000))
INSERT INTO t_Page_HOS_K_Aut_Deces SELECT amin, amax, d.m, u.m, round((d.m + u.m) / 1000.0 * (1 + 0.1 * k), 2)
FROM v_tranche_age, i d, i u;
CREATE TABLE t_Page_HOS_L_Aut_Ass_VIE (PageL_NbAgeMin INTEGER, PageL_NbAgeMax INTEGER, PageL_Sexe TEXT(1) COLLATE NOCASE,
  PageL_Fumeur TEXT(1) COLLATE NOCASE, PageL_MtIndemnite INTEGER, PageL_MtPrime CURRENCY);
WITH i(m) AS (VALUES (10000), (25000), (50000))
INSERT INTO t_Page_HOS_L_Aut_Ass_VIE SELECT amin, amax, s, f, m, round(m / 1000.0 * (1 + 0.5 * t.k) * (1 + 0.8 * k_fumeur.k)
  * (1 + 0.2 * k_sexe.k), 2) FROM v_tranche_age t, k_sexe, k_fumeur, i WHERE f <> 'C';
CREATE TABLE t_Page_HOS_M_Aut_Fracture (PageM_NbAgeMin INTEGER, PageM_NbAgeMax INTEGER, PageM_CdIndemnite TEXT(1) COLLATE NOCASE,
  PageM_MtPrimeIndiv CURRENCY, PageM_MtPrimeFamil CURRENCY, PageM_MtPrimeCouple CURRENCY, PageM_MtPrimeMono_P CURRENCY);
WITH i(c, m) AS (VALUES ('S', 1), ('D', 2))
INSERT INTO t_Page_HOS_M_Aut_Fracture SELECT amin, amax, c, m * (20 + 2 * k), m * (45 + 4 * k), m * (38 + 4 * k),
  m * (30 + 3 * k) FROM v_tranche_age, i;
CREATE TABLE t_Page_HOS_Exoneration (PageExon_NoRec INTEGER PRIMARY KEY, PageExon_Taux CURRENCY);
INSERT INTO t_Page_HOS_Exoneration VALUES (1, 4.5);
CREATE TABLE t_Page_RET_N_RetPrime (PageN_NbOption INTEGER PRIMARY KEY, PageN_TauxPourCentSurPrimes CURRENCY,
  PageN_TauxAu1erDec2010 CURRENCY);
INSERT INTO t_Page_RET_N_RetPrime VALUES (1, 30, 32), (2, 45, 48);
-- Critical illness, per 1000: plans PMG4x/PM4Vx/PM4Rx (4 illnesses) and PMG5x/PM5Vx/PM5Rx (25), x = 1 for
-- T10, 2 for T20; MG_Duree a multiple of the term while the attained age stays at most 74.
CREATE TABLE t_Page_Mal_Grave_Obsolete (MG_CdPlan TEXT(5) COLLATE NOCASE, MG_Age INTEGER, MG_CdSexe TEXT(1) COLLATE NOCASE,
  MG_CdFumeur TEXT(1) COLLATE NOCASE, MG_Bande_stb1 TEXT(2) COLLATE NOCASE, MG_Duree INTEGER, MG_PrimeBase DOUBLE,
  PRIMARY KEY (MG_CdPlan, MG_Age, MG_CdSexe, MG_CdFumeur, MG_Bande_stb1, MG_Duree)) WITHOUT ROWID;
WITH p(p, n, m) AS (VALUES ('PMG41', 10, 1.5), ('PM4V1', 10, 1.8), ('PM4R1', 10, 2.2), ('PMG42', 20, 1.7), ('PM4V2', 20, 2.0),
  ('PM4R2', 20, 2.4), ('PMG51', 10, 1.9), ('PM5V1', 10, 2.3), ('PM5R1', 10, 2.8), ('PMG52', 20, 2.2), ('PM5V2', 20, 2.6),
  ('PM5R2', 20, 3.1))
INSERT INTO t_Page_Mal_Grave_Obsolete SELECT p, a.a, s, f, b, d.a, round(m * (0.8 + 0.08 * (a.a + d.a)) * (1 + 0.8 * k_fumeur.k)
  * (1 + 0.2 * k_sexe.k) * (1 - 0.08 * v_bande.k), 2)
FROM p, k_age a, k_age d, k_sexe, k_fumeur, v_bande
WHERE b <> '' AND d.a % n = 0 AND a.a + d.a <= 74 AND (a.a < 18) = (f = 'C');
-- Underwriting requirements of the PAGE and MG reports, by cover (MG, IHV, INV, AUT), age and amount.
CREATE TABLE t_Page_Exigences (Garantie TEXT(3) COLLATE NOCASE, Age_Min INTEGER, Age_Max INTEGER, Montant_Min CURRENCY,
  Montant_Max CURRENCY, Message_Fr TEXT(255) COLLATE NOCASE, Message_En TEXT(255) COLLATE NOCASE,
  Aff_Def_ECG BIT NOT NULL DEFAULT 0, Aff_Def_RMT BIT NOT NULL DEFAULT 0, Aff_Def_QF BIT NOT NULL DEFAULT 0,
  Aff_Def_RX BIT NOT NULL DEFAULT 0);
WITH c(g) AS (VALUES ('MG'), ('IHV'), ('INV'), ('AUT')),
  e(amin, amax, mmin, mmax, fr, en, ecg, rmt, qf, rx) AS (VALUES
  (0, 40, 0, 250000, 'Déclaration d''assurabilité', 'Statement of insurability', 0, 0, 1, 0),
  (0, 40, 250000.01, 99999999, 'Examen paramédical et analyses', 'Paramedical exam and tests', 0, 1, 1, 0),
  (41, 120, 0, 250000, 'Examen paramédical', 'Paramedical exam', 0, 1, 1, 0),
  (41, 120, 250000.01, 99999999, 'Examen paramédical, analyses et ECG', 'Paramedical exam, tests and ECG', 1, 1, 1, 1))
INSERT INTO t_Page_Exigences SELECT * FROM c, e;

-- Configuration (C_CdRomConfig): one full row.
CREATE TABLE t_CdRomConfig (ID INTEGER PRIMARY KEY, SommaireT10T20 BIT NOT NULL DEFAULT 0, CapAss1T10T20 INTEGER,
  CapAss2T10T20 INTEGER, CapAss3T10T20 INTEGER, FraisAdminStandAlone CURRENCY, FraisAdminComplementaire CURRENCY);
INSERT INTO t_CdRomConfig VALUES (1, 0, 100000, 250000, 500000, 75, 40);

-- Barcode definitions (LS_Barcode.EncodeBarcode) of the reports that draw one: P.A.G.E. (3), T10-T20 (10) and
-- MG temporaire (11), encoding 1, application version 1.0.0. Each code holds the header, the client and the advisor
-- (sub-definitions 1 to 3, dictionaries 1 to 3), then main fields of the product's info class.
CREATE TABLE t_Enc_Definition (Enc_Sequence INTEGER, Enc_NomCtrlVar TEXT(50) COLLATE NOCASE,
  Enc_TypeCtrlVar TEXT(50) COLLATE NOCASE, Enc_SubDefinitionId INTEGER, Enc_Actif BIT NOT NULL DEFAULT 0,
  Enc_IdProduit INTEGER, Enc_VersionProduit TEXT(20) COLLATE NOCASE, Enc_VersionEnc INTEGER);
CREATE TABLE t_Enc_SubDefinition (Enc_Sequence INTEGER, Enc_NomCtrlVar TEXT(50) COLLATE NOCASE,
  Enc_TypeCtrlVar TEXT(50) COLLATE NOCASE, Enc_SubDefinitionId INTEGER, Enc_Actif BIT NOT NULL DEFAULT 0,
  Enc_SubDescDictId INTEGER);
INSERT INTO t_Enc_SubDefinition VALUES (1, 'Produit', 'string', 1, 1, 1), (2, 'VersionProduit', 'string', 1, 1, 1),
  (3, 'VersionEnc', 'string', 1, 1, 1), (1, 'No_Client', 'integer', 2, 1, 2), (2, 'Nom', 'string', 2, 1, 2),
  (3, 'Prenom', 'string', 2, 1, 2), (1, 'Code', 'string', 3, 1, 3);
WITH p(id) AS (VALUES (3), (10), (11)),
  d(seq, nom, typ, sub, prod) AS (VALUES (1, 'Entete', NULL, 1, NULL), (2, 'Client', NULL, 2, NULL),
  (3, 'Representant', NULL, 3, NULL), (4, 'MG_Montant_1', 'decimal', NULL, 3),
  (5, 'INV_B_MtInval_Acc_N_Integ', 'decimal', NULL, 3), (6, 'INV_E_MtInval_Mal_N_Integ', 'decimal', NULL, 3),
  (7, 'HOS_J_Hosp_Indem_Jour', 'integer', NULL, 3), (8, 'HOS_L_Ass_Vie_Indem', 'integer', NULL, 3),
  (9, 'Tot_Primes_An', 'decimal', NULL, 3), (4, 'T10T20_T10_CapAss', 'decimal', NULL, 10),
  (5, 'T10T20_T15_CapAss', 'decimal', NULL, 10), (6, 'T10T20_T20_CapAss', 'decimal', NULL, 10),
  (7, 'T10T20_T25_CapAss', 'decimal', NULL, 10), (8, 'T10T20_T30_CapAss', 'decimal', NULL, 10),
  (9, 'T10T20_T80_CapAss', 'decimal', NULL, 10), (10, 'TotalSoumissionAnnuel', 'decimal', NULL, 10),
  (4, 'T10_CapAss', 'decimal', NULL, 11), (5, 'T15_CapAss', 'decimal', NULL, 11), (6, 'T20_CapAss', 'decimal', NULL, 11),
  (7, 'T25_CapAss', 'decimal', NULL, 11), (8, 'T30_CapAss', 'decimal', NULL, 11), (9, 'T75_CapAss', 'decimal', NULL, 11),
  (10, 'TotalSoumissionAnnuel', 'decimal', NULL, 11))
INSERT INTO t_Enc_Definition SELECT seq, nom, typ, sub, 1, id, '1.0.0', 1 FROM d, p WHERE prod IS NULL OR prod = id;
