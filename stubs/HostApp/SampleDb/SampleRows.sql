-- Stand-in for the host application's data (the main bookkeeping application is not rebuilt here): the rows
-- it would leave in a user's database for the 2024 (令和6年) return of a general-business filer (小売業,
-- 業種区分 1) who files the blue-return settlement, the income tax return B and a consumption tax return.
-- Both consumption tax methods are present so either taxKbn of the activation text finds its forms:
-- 1 = general (一般: T305, T352, 付表1-3 T374/T375, 付表2-3 T376/T377), 2 = simplified (簡易: T302, T347, T379,
-- 付表4-3 T370/T371, 付表5-3 T372/T373). No old-rate transactions (T362). Names and numbers are made up.
-- Figures: sales 12,000,000 (tax included, all 10%), purchases 7,200,000, expenses 2,300,000, income before
-- the blue-return deduction 2,600,000; consumption tax 850,902 on a tax base of 10,909,000.

-- 基本情報
INSERT INTO T000_khnjh (kain_no, jgysho_mei, jgynusi_mei, jgynusi_kana, seir_no, gysh_kbn, fdsnchntikng_flg, nogykng_flg,
  kaikkknstr_date, kaikkknend_date, kaik_nend, data_kbn, kssnsh_ver_no, snkksh_shotk_ver_no, snkksh_shoh_ver_no,
  sishksn_date, sishksnusr_mei)
VALUES ('00012345', '青空商店', '青空　太郎', 'アオゾラ　タロウ', '12345678', 1, 0, 0,
  '2024-01-01 00:00:00', '2024-12-31 00:00:00', 2024, 1, '2024', '2024', '2024',
  '2025-02-20 10:00:00', 'SYSTEM');

-- コード情報: 業種区分 (code_kbn 001) to the code in the output file name; era names (101) and era symbols (102)
-- by the era codes of BRADateConfig.xml
INSERT INTO T006_cd (code_kbn, out_cd, in_cd, hj_jun_no, code_mei) VALUES ('001', '01', '1    ', 1, '小売・卸売業'),
  ('101', '明治', '1    ', 1, '元号'), ('101', '大正', '2    ', 2, '元号'), ('101', '昭和', '3    ', 3, '元号'),
  ('101', '平成', '4    ', 4, '元号'), ('101', '令和', '5    ', 5, '元号'),
  ('102', 'M', '1    ', 1, '元号略称'), ('102', 'T', '2    ', 2, '元号略称'), ('102', 'S', '3    ', 3, '元号略称'),
  ('102', 'H', '4    ', 4, '元号略称'), ('102', 'R', '5    ', 5, '元号略称');

-- 青色申告決算書 (一般用)
INSERT INTO T100_asnkst (aoir_shnkok_koj_kngk, sth_sgk_koj_kngk, sochihosagaku_kojogai_uriage, sochihosagaku_kojogai_keihi,
  gyosh_sntk_cd, koj_ksnj_flg, kssnsh_te_fig, kojkngk_te_flg, jogn_kngk_sntk_kbn, ksn4men_prt_flg, aoir_seny_te_flg,
  inp_slct_flg, kssnsh_skbt_kbn, after_conversion_asnkst_kakunin_flg, after_conversion_kyrchngn5_sakujo_flg, etax_check_flg,
  sishksn_date, sishksnusr_mei)
VALUES (650000, 0, 0, 0, 0, 1, 1, 1, 1, 1, 0, 0, '01', 1, 1, 1, '2025-02-20 10:00:00', 'SYSTEM');

INSERT INTO T101_ksn1ipn (kssnsh_skbt_kbn, urag_kngk, kish_tnor_zndk_kngk, shir_kngk, kimz_tnor_zndk_kngk,
  soz_kok_kngk, nzkr_unch_kngk, suid_knets_kngk, ryoh_kots_kngk, tsshn_kngk, kok_send_kngk, sonpo_kngk, shmo_kngk,
  gnk_shkyk_kngk, kyr_chng_kngk, rish_wrbk_kngk, jidi_ychn_kngk, zapi_kngk, aoir_shnkok_koj_kngk,
  jush_mei, jgysh_shzi_mei, gysh_mei, meish_mei, shme_kana, shme_mei, jtk_tel1_no, jtk_tel2_no, jtk_tel3_no,
  jgysh_tel1_no, jgysh_tel2_no, jgysh_tel3_no,
  uraggnk_shoki_kngk, uraggnk_sshhk_gnk_kngk, urag_sshhk_kngk, keh_kei_kngk, urag_keh_sshhk_kngk, krmd_kei_kngk,
  krir_kei_kngk, aoir_shnkok_koj_mae_shotk_kngk, shotk_kngk, sishksn_date, sishksnusr_mei)
VALUES ('01', 12000000, 800000, 7200000, 900000,
  120000, 180000, 240000, 150000, 96000, 60000, 45000, 130000,
  250000, 600000, 30000, 360000, 39000, 650000,
  '東京都青空区緑町一丁目２番３号', '東京都青空区緑町一丁目２番３号', '小売業', '青空商店', 'アオゾラ　タロウ', '青空　太郎',
  '03', '1234', '5678', '03', '1234', '5678',
  8000000, 7100000, 4900000, 2300000, 2600000, 0,
  0, 2600000, 1950000, '2025-02-20 10:00:00', 'SYSTEM');

INSERT INTO T102_ksn2ipn (kssnsh_skbt_kbn, sishksn_date, sishksnusr_mei) VALUES ('01', '2025-02-20 10:00:00', 'SYSTEM');
INSERT INTO T103_ksn3ipn (kssnsh_skbt_kbn, sishksn_date, sishksnusr_mei) VALUES ('01', '2025-02-20 10:00:00', 'SYSTEM');
INSERT INTO T104_ksn4ipn (kssnsh_skbt_kbn, sishksn_date, sishksnusr_mei) VALUES ('01', '2025-02-20 10:00:00', 'SYSTEM');
-- 決算書の記載欄（譲渡・裏面・任意の記載欄）: one row each, left empty.
INSERT INTO T118_jdychuwk (data_no) VALUES (1);
INSERT INTO T119_uragkngk (data_no) VALUES (1);
INSERT INTO T120_sirkngk (data_no) VALUES (1);

-- 所得税の確定申告書 第一表 / 第二表
INSERT INTO T200_snkb1 (kaik_nend, jgynusi_mei, zmsho_mei, teshts_date, kaik_nend_wrk, snkksh_mei, jush_kbn, post_no,
  jush_mei, gngo_0101_mei, jush_0101_mei, shme_kana, shme_mei, sex_kbn, shkgy_mei, meish_mei, stinsh_shme_mei,
  birth_gngo_kbn, birth_date, tel_no, snkk_aoir_flg, snkk_bnri_flg, snkk_snshts_flg, snkk_snshts_snsi_flg,
  eigy_shny_kngk, eigy_shtk_kngk, gk_shtk_kngk, shkihkn_koj_kngk, kis_koj_kngk, gk_koj_knfk, kz_shtk_kngk,
  kz_shtk_zegk_kngk, sshhk_shtk_zegk_kngk, saigi_gnmn_flg, gikk_zegk_koj_flg, sai_sshhk_shtk_zegk_kngk,
  fku_tkbts_shtk_zigk, stkzi_oyb_fku_tkbts_shtk_zigk, snkk_noz_kngk, aoir_tkbts_koj_kngk, etax_check_flg,
  sishksn_date, sishksnusr_mei)
VALUES (2024, 'SYSTEM', '青空', '2025-03-10 00:00:00', '06', '確定', 1, '1000001',
  '東京都青空区緑町一丁目２番３号', '令和', '東京都青空区緑町一丁目２番３号', 'アオゾラ　タロウ', '青空　太郎', 1, '小売業', '青空商店', '青空　太郎',
  3, '1980-05-05 00:00:00', '03-1234-5678', 1, 0, 0, 0,
  12000000, 1950000, 1950000, 280000, 480000, 760000, 1190000,
  59500, 59500, 0, 0, 59500,
  1249, 60749, 60700, 650000, 1,
  '2025-02-20 10:00:00', 'SYSTEM');

INSERT INTO T201_snkb2 (kaik_nend, jgynusi_mei, kaik_nend_wrk, sishksn_date, sishksnusr_mei)
VALUES (2024, 'SYSTEM', '06', '2025-02-20 10:00:00', 'SYSTEM');

-- 第二表の所得の内訳等 (T202), 控除の計算書 (T203, T204), その他の内容 (T207)
INSERT INTO T202_synkngksytkngk (kaik_nend, jgynusi_mei, eigy_shmk, eigy_bsh_mei, eigy_shny_kngk, eigy_shtk_kngk, eigy_shny_kbn,
  gk_kngk, gk_shtk_kngk, sishksn_date, sishksnusr_mei)
VALUES (2024, 'SYSTEM', '小売', '青空商店', 12000000, 1950000, 1, 1950000, 1950000, '2025-02-20 10:00:00', 'SYSTEM');
INSERT INTO T203_sytkj1 (kaik_nend, jgynusi_mei, shkihkn_gnsn_flg, shkihkn_shuri1_kbn, shkihkn_shri1_kngk, shkihkn_koj_kngk,
  kysi_gnsn_flg, semei_gnsn_flg, jisn_gnsn_flg, sishksn_date, sishksnusr_mei)
VALUES (2024, 'SYSTEM', 0, '国民年金', 280000, 280000, 0, 0, 0, '2025-02-20 10:00:00', 'SYSTEM');
INSERT INTO T204_sytkj2 (kaik_nend, jgynusi_mei, kis_koj_kngk, gk_koj_knfk, sishksn_date, sishksnusr_mei)
VALUES (2024, 'SYSTEM', 480000, 760000, '2025-02-20 10:00:00', 'SYSTEM');
INSERT INTO T207_snkknr (kaik_nend, jgynusi_mei, kaik_nend_wrk, jgysho_mei, krks_flg, jush_mei, znnn_krks_flg, shme_dblchk_flg,
  aoir_sn_flg, inp_slct_flg, yotei_nozei_flg, sishksn_date, sishksnusr_mei)
VALUES (2024, 'SYSTEM', '06', '青空商店', 0, '東京都青空区緑町一丁目２番３号', 0, 0, 1, 0, 0, '2025-02-20 10:00:00', 'SYSTEM');

-- 消費税: 経過措置 (old rates) transactions, none for either method
INSERT INTO T362_shohizei_oldtaxrate_transaction_existence (kazei_houshiki, torihiki_umu, saishukoshin_date, saishukoshin_user)
VALUES (1, 0, '2025-02-20 10:00:00', 'SYSTEM'), (2, 0, '2025-02-20 10:00:00', 'SYSTEM');

-- 消費税 一般用 (taxKbn 1): 控除対象仕入税額 616,909, 差引税額 233,900, 地方消費税 65,900
INSERT INTO T305_ipnsnk (kaik_nen_date, jgynusi_mei, shnse_date, zmshcho_mei, nozch_mei, nozch_tel_no, meish_kana, meish_mei,
  shme_kana, shme_mei, kzkkn_ji_date, kzkkn_itr_date, snkksh_mei, kzhyj_kngk, shohz_kngk, koj_tish_sirz_kngk, kojz_shk_kngk,
  sshkz_kngk, nfz_kngk, kzssn_jottaik_kngk, ssn_jottaik_kngk, chho_sshkz_kngk, chho_noz_kngk, chhoz_chhoshohz_gki_kngk,
  kojz_ksn_zngkkoj_flg, etax_check_flg, sishksn_date, sishksnusr_mei)
VALUES (2024, 'SYSTEM', 20250310, '青空', '東京都青空区緑町一丁目２番３号', '03-1234-5678', 'アオゾラショウテン', '青空商店',
  'アオゾラ　タロウ', '青空　太郎', 20240101, 20241231, '確定', 10909000, 850902, 616909, 616909,
  233900, 233900, 10909090, 10909090, 233900, 65900, 299800,
  1, 1, '2025-02-20 10:00:00', 'SYSTEM');

INSERT INTO T352_shohizei_ippan_shinkokusho_dai2hyo (kaik_nen_date, jgynusi_mei, nozch_mei, nozch_tel_no, meish_kana, meish_mei,
  shme_kana, shme_mei, kzkkn_str_date, kzkkn_end_date, snkksh_mei, kzhyj_kngk, uchiwake_kazei_shisan_joto_gaku_7p8pc,
  goukei_kazei_shisan_joto_gaku, shohz_kngk, uchiwake_shohi_zei_gaku_7p8pc, chiho_kazeihyojun_zei_gaku,
  uchiwake_chiho_kazeihyojun_zei_gaku_6p24pc_7p8pc, sishksn_date, sishksnusr_mei)
VALUES (2024, 'SYSTEM', '東京都青空区緑町一丁目２番３号', '03-1234-5678', 'アオゾラショウテン', '青空商店',
  'アオゾラ　タロウ', '青空　太郎', 20240101, 20241231, '確定', 10909000, 10909090,
  10909090, 850902, 850902, 233900,
  233900, '2025-02-20 10:00:00', 'SYSTEM');

-- 付表1-3 and 付表2-3: one form each (surrogate_key 1), with its rows by 税率区分 (10 = 標準税率, 18 = 軽減税率, 0 = 合計)
INSERT INTO T374_shohizei_ippan_fuhyo1_3 (surrogate_key, kazeikikan_start, kazeikikan_end, shimei_meisho, sashihiki_zei_gaku,
  chiho_kazeihyojun_sashihiki_zei_gaku, jotowari_gaku_nouzei_gaku, saishukoshin_date, saishukoshin_user)
VALUES (1, '2024-01-01 00:00:00', '2024-12-31 00:00:00', '青空商店', 233900, 233900, 65900, '2025-02-20 10:00:00', 'SYSTEM');
INSERT INTO T375_shohizei_ippan_fuhyo1_3_zeiritsubetsu (surrogate_key, zeiritsu_kubun, kazeihyojun_gaku,
  uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku, shohi_zei_gaku, kojozeigaku_kojo_taisho_shiire_zei_gaku,
  kojozeigaku_kojo_zei_gaku_shokei, saishukoshin_date, saishukoshin_user)
VALUES (1, 10, 10909000, 10909090, 850902, 616909, 616909, '2025-02-20 10:00:00', 'SYSTEM'),
       (1, 18, 0, 0, 0, 0, 0, '2025-02-20 10:00:00', 'SYSTEM'),
       (1, 0, 10909000, 10909090, 850902, 616909, 616909, '2025-02-20 10:00:00', 'SYSTEM');
INSERT INTO T376_shohizei_ippan_fuhyo2_3 (surrogate_key, kazeikikan_start, kazeikikan_end, shimei_meisho,
  kazeishisan_jototaika, shisan_jototaika, kazeiuriage_wariai, saishukoshin_date, saishukoshin_user)
VALUES (1, '2024-01-01 00:00:00', '2024-12-31 00:00:00', '青空商店', 10909090, 10909090, 100.0, '2025-02-20 10:00:00', 'SYSTEM');
INSERT INTO T377_shohizei_ippan_fuhyo2_3_zeiritsubetsu (surrogate_key, zeiritsu_kubun, kazeishisan_kazeiuriage_gaku_zeinuki,
  kazeishiire_kazeishiire_gaku, kazeishiire_kazeishiire_shohi_zei_gaku, kazeishiire_shiire_zei_gaku_gokei,
  zengakukojotaisho_shiire_zei_gaku, kojo_taisho_shiire_zei_gaku, saishukoshin_date, saishukoshin_user)
VALUES (1, 10, 10909090, 8700000, 616909, 616909, 616909, 616909, '2025-02-20 10:00:00', 'SYSTEM'),
       (1, 18, 0, 0, 0, 0, 0, 0, '2025-02-20 10:00:00', 'SYSTEM'),
       (1, 0, 10909090, 8700000, 616909, 616909, 616909, 616909, '2025-02-20 10:00:00', 'SYSTEM');

-- 消費税 簡易課税用 (taxKbn 2): 第二種事業 (小売業, みなし仕入率 80%), 控除対象仕入税額 680,721, 差引税額 170,100
INSERT INTO T302_knisnk (kaik_nen_date, jgynusi_mei, shnse_date, zmshcho_mei, nozch_mei, nozch_tel_no, meish_kana, meish_mei,
  shme_kana, shme_mei, kzkkn_str_date, kzkkn_end_date, snkksh_mei, kzhyj_kngk, shohz_kngk, koj_tish_sirz_kngk, kojz_shk_kngk,
  sshkz_kngk, nfz_kngk, kzkkn_kzurag_kngk, chho_sshkz_kngk, chho_noz_kngk, chhoz_chhoshohz_gki_kngk,
  d2kzurag_kngk, d2urag_wrai_su, etax_check_flg, sishksn_date, sishksnusr_mei)
VALUES (2024, 'SYSTEM', 20250310, '青空', '東京都青空区緑町一丁目２番３号', '03-1234-5678', 'アオゾラショウテン', '青空商店',
  'アオゾラ　タロウ', '青空　太郎', 20240101, 20241231, '確定', 10909000, 850902, 680721, 680721,
  170100, 170100, 10909090, 170100, 47900, 218000,
  10909090, 100.0, 1, '2025-02-20 10:00:00', 'SYSTEM');

INSERT INTO T347_shohizei_kani_shinkokusho_dai2hyo (kaik_nen_date, jgynusi_mei, nozch_mei, nozch_tel_no, meish_kana, meish_mei,
  shme_kana, shme_mei, kzkkn_str_date, kzkkn_end_date, snkksh_mei, kzhyj_kngk, uchiwake_kazei_shisan_joto_gaku_7p8pc,
  goukei_kazei_shisan_joto_gaku, shohz_kngk, uchiwake_shohi_zei_gaku_7p8pc, chiho_kazeihyojun_zei_gaku,
  uchiwake_chiho_kazeihyojun_zei_gaku_6p24pc_7p8pc, sishksn_date, sishksnusr_mei)
VALUES (2024, 'SYSTEM', '東京都青空区緑町一丁目２番３号', '03-1234-5678', 'アオゾラショウテン', '青空商店',
  'アオゾラ　タロウ', '青空　太郎', 20240101, 20241231, '確定', 10909000, 10909090,
  10909090, 850902, 850902, 170100,
  170100, '2025-02-20 10:00:00', 'SYSTEM');

INSERT INTO T379_shzsnkst (info_no, kzikkn_st_date, kzikkn_st_date_anbn, nwrtkri_tky_flg, sishksn_date, sishksnusr_mei)
VALUES (1, 20240101, 20240101, 0, '2025-02-20 10:00:00', 'SYSTEM');

-- 付表4-3 and 付表5-3
INSERT INTO T370_shohizei_kani_fuhyo4_3 (surrogate_key, kazeikikan_start, kazeikikan_end, shimei_meisho, sashihiki_zei_gaku,
  chiho_kazeihyojun_sashihiki_zei_gaku, jotowari_gaku_nouzei_gaku, saishukoshin_date, saishukoshin_user)
VALUES (1, '2024-01-01 00:00:00', '2024-12-31 00:00:00', '青空商店', 170100, 170100, 47900, '2025-02-20 10:00:00', 'SYSTEM');
INSERT INTO T371_shohizei_kani_fuhyo4_3_zeiritsubetsu (surrogate_key, zeiritsu_kubun, kazeihyojun_gaku,
  uchiwake_kazeihyojun_gaku_kazei_shisan_joto_gaku, shohi_zei_gaku, kojozeigaku_kojo_taisho_shiire_zei_gaku,
  kojozeigaku_kojo_zei_gaku_shokei, saishukoshin_date, saishukoshin_user)
VALUES (1, 10, 10909000, 10909090, 850902, 680721, 680721, '2025-02-20 10:00:00', 'SYSTEM'),
       (1, 18, 0, 0, 0, 0, 0, '2025-02-20 10:00:00', 'SYSTEM'),
       (1, 0, 10909000, 10909090, 850902, 680721, 680721, '2025-02-20 10:00:00', 'SYSTEM');
INSERT INTO T372_shohizei_kani_fuhyo5_3 (surrogate_key, kazeikikan_start_date, kazeikikan_end_date, shimei_meisho_mei,
  jigyo_kubun_kazeiuriage_2_wariai, saishukoshin_date, saishukoshin_user)
VALUES (1, '2024-01-01 00:00:00', '2024-12-31 00:00:00', '青空商店', 100.0, '2025-02-20 10:00:00', 'SYSTEM');
INSERT INTO T373_shohizei_kani_fuhyo5_3_zeiritsubetsu (surrogate_key, zeiritsu_kubun, kazeihyojun_gaku_shohi_zei_gaku,
  kiso_shohi_zei_gaku, jigyo_kubun_kazeiuriage_gokei, jigyo_kubun_kazeiuriage_2, jigyo_kubun_shohi_zei_gaku_gokei,
  jigyo_kubun_shohi_zei_gaku_2, gensokukeisan_kojo_taisho_shiire_zei_gaku, kojo_taisho_shiire_zei_gaku,
  saishukoshin_date, saishukoshin_user)
VALUES (1, 10, 850902, 850902, 10909090, 10909090, 850902, 850902, 680721, 680721, '2025-02-20 10:00:00', 'SYSTEM'),
       (1, 18, 0, 0, 0, 0, 0, 0, 0, 0, '2025-02-20 10:00:00', 'SYSTEM'),
       (1, 0, 850902, 850902, 10909090, 10909090, 850902, 850902, 680721, 680721, '2025-02-20 10:00:00', 'SYSTEM');
