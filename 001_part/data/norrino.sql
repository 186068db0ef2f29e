-- norrino.dll, the knowledge base: an SQLite file built from this text at build time (part.vbproj).
-- Tables and columns are those the program's SQL uses (shared/SCHEMA.md). Every column has a
-- non-NULL default, since the program tests no value for Null; text compares case-insensitively,
-- as in Jet. The flag columns hold 'cccccccccc' (10 c) for yes and 'ccccccccc' (9 c) for no.
-- Names are stored as Simple3Des.EncryptData output. The only rows are the scoring categories.

-- Symptoms; id is the owner's (herb, disease) id, zxsjid the AutoNumber key.
CREATE TABLE zz (
  zxsjid INTEGER PRIMARY KEY AUTOINCREMENT,
  id INTEGER DEFAULT 0, py TEXT COLLATE NOCASE DEFAULT '', zzmc TEXT COLLATE NOCASE DEFAULT '',
  zzfk TEXT COLLATE NOCASE DEFAULT '', status INTEGER DEFAULT 0, ok INTEGER DEFAULT 0,
  zz_bj TEXT COLLATE NOCASE DEFAULT '', 第一级子节点编号 TEXT COLLATE NOCASE DEFAULT '', 第二级子节点编号 TEXT COLLATE NOCASE DEFAULT ''
);

-- Herbs.
CREATE TABLE zhongyao (
  id INTEGER DEFAULT 0, zhongyao_zzmc TEXT COLLATE NOCASE DEFAULT '', binji TEXT COLLATE NOCASE DEFAULT '',
  zy_zhengxing TEXT COLLATE NOCASE DEFAULT '', zhifa TEXT COLLATE NOCASE DEFAULT '', 禁忌 TEXT COLLATE NOCASE DEFAULT '',
  sm TEXT COLLATE NOCASE DEFAULT '', probility INTEGER DEFAULT 0, jf TEXT COLLATE NOCASE DEFAULT '',
  bw_biaoz TEXT DEFAULT 'ccccccccc', bw_luiz TEXT DEFAULT 'ccccccccc', bw_bbbl TEXT DEFAULT 'ccccccccc', bx_han TEXT DEFAULT 'ccccccccc',
  bx_re TEXT DEFAULT 'ccccccccc', bx_hanrejaza TEXT DEFAULT 'ccccccccc', bx_xui TEXT DEFAULT 'ccccccccc', bx_shi TEXT DEFAULT 'ccccccccc',
  bx_xuishijza TEXT DEFAULT 'ccccccccc', by_fong TEXT DEFAULT 'ccccccccc', by_han TEXT DEFAULT 'ccccccccc', by_shu TEXT DEFAULT 'ccccccccc',
  by_si TEXT DEFAULT 'ccccccccc', by_zhao TEXT DEFAULT 'ccccccccc', by_re TEXT DEFAULT 'ccccccccc', by_huo TEXT DEFAULT 'ccccccccc',
  by_du TEXT DEFAULT 'ccccccccc', by_tang TEXT DEFAULT 'ccccccccc', by_xieyui TEXT DEFAULT 'ccccccccc', by_qizi TEXT DEFAULT 'ccccccccc',
  by_sizhi TEXT DEFAULT 'ccccccccc', by_suiyin TEXT DEFAULT 'ccccccccc', by_cong TEXT DEFAULT 'ccccccccc', xui_qui TEXT DEFAULT 'ccccccccc',
  xui_xue TEXT DEFAULT 'ccccccccc', xui_ying TEXT DEFAULT 'ccccccccc', xui_yang TEXT DEFAULT 'ccccccccc', xui_jing TEXT DEFAULT 'ccccccccc',
  xui_jn TEXT DEFAULT 'ccccccccc', bw_xing TEXT DEFAULT 'ccccccccc', bw_gan TEXT DEFAULT 'ccccccccc', bw_pi TEXT DEFAULT 'ccccccccc',
  bw_fei TEXT DEFAULT 'ccccccccc', bw_sheng TEXT DEFAULT 'ccccccccc', bw_xiaocang TEXT DEFAULT 'ccccccccc', bw_dang TEXT DEFAULT 'ccccccccc',
  bw_wei TEXT DEFAULT 'ccccccccc', bw_dacang TEXT DEFAULT 'ccccccccc', bw_pangguang TEXT DEFAULT 'ccccccccc', bw_nvzibao TEXT DEFAULT 'ccccccccc',
  bw_sangj TEXT DEFAULT 'ccccccccc', bw_zhongj TEXT DEFAULT 'ccccccccc', bw_xiaj TEXT DEFAULT 'ccccccccc', bw_sanj TEXT DEFAULT 'ccccccccc',
  bw_chongren TEXT DEFAULT 'ccccccccc', zf_zj TEXT DEFAULT 'ccccccccc'
);

-- Western diseases.
CREATE TABLE xyjb (
  id INTEGER DEFAULT 0, py TEXT COLLATE NOCASE DEFAULT '', xy_zzmc TEXT COLLATE NOCASE DEFAULT '',
  binji TEXT COLLATE NOCASE DEFAULT '', xyjb TEXT COLLATE NOCASE DEFAULT '', tezheng TEXT COLLATE NOCASE DEFAULT '',
  sm TEXT COLLATE NOCASE DEFAULT '', probility INTEGER DEFAULT 0, status INTEGER DEFAULT 0,
  zzfk TEXT COLLATE NOCASE DEFAULT ''
);

-- TCM diseases.
CREATE TABLE zyjb (
  id INTEGER DEFAULT 0, py TEXT COLLATE NOCASE DEFAULT '', zy_zzmc TEXT COLLATE NOCASE DEFAULT '',
  binji TEXT COLLATE NOCASE DEFAULT '', xyjb TEXT COLLATE NOCASE DEFAULT '', sm TEXT COLLATE NOCASE DEFAULT '',
  probility INTEGER DEFAULT 0, zzfk TEXT COLLATE NOCASE DEFAULT ''
);

-- Formulas; id is not unique, zhuz is the number of principal herbs.
CREATE TABLE fangji (
  id INTEGER DEFAULT 0, py TEXT COLLATE NOCASE DEFAULT '', zzmc TEXT COLLATE NOCASE DEFAULT '',
  zyfjmc TEXT COLLATE NOCASE DEFAULT '', zy_zhengxing TEXT COLLATE NOCASE DEFAULT '', zhifa TEXT COLLATE NOCASE DEFAULT '',
  zzbj TEXT COLLATE NOCASE DEFAULT '', zzfk TEXT COLLATE NOCASE DEFAULT '', zx_binji TEXT COLLATE NOCASE DEFAULT '',
  用法 TEXT COLLATE NOCASE DEFAULT '', probility INTEGER DEFAULT 0, jf INTEGER DEFAULT 0,
  zhuz NUMERIC DEFAULT 0,
  bw_biaoz TEXT DEFAULT 'ccccccccc', bw_luiz TEXT DEFAULT 'ccccccccc', bw_bbbl TEXT DEFAULT 'ccccccccc', bx_han TEXT DEFAULT 'ccccccccc',
  bx_re TEXT DEFAULT 'ccccccccc', bx_hanrejaza TEXT DEFAULT 'ccccccccc', bx_xui TEXT DEFAULT 'ccccccccc', bx_shi TEXT DEFAULT 'ccccccccc',
  bx_xuishijza TEXT DEFAULT 'ccccccccc', by_fong TEXT DEFAULT 'ccccccccc', by_han TEXT DEFAULT 'ccccccccc', by_shu TEXT DEFAULT 'ccccccccc',
  by_si TEXT DEFAULT 'ccccccccc', by_zhao TEXT DEFAULT 'ccccccccc', by_re TEXT DEFAULT 'ccccccccc', by_huo TEXT DEFAULT 'ccccccccc',
  by_du TEXT DEFAULT 'ccccccccc', by_tang TEXT DEFAULT 'ccccccccc', by_xieyui TEXT DEFAULT 'ccccccccc', by_qizi TEXT DEFAULT 'ccccccccc',
  by_sizhi TEXT DEFAULT 'ccccccccc', by_suiyin TEXT DEFAULT 'ccccccccc', by_cong TEXT DEFAULT 'ccccccccc', xui_qui TEXT DEFAULT 'ccccccccc',
  xui_xue TEXT DEFAULT 'ccccccccc', xui_ying TEXT DEFAULT 'ccccccccc', xui_yang TEXT DEFAULT 'ccccccccc', xui_jing TEXT DEFAULT 'ccccccccc',
  xui_jn TEXT DEFAULT 'ccccccccc', bw_xing TEXT DEFAULT 'ccccccccc', bw_gan TEXT DEFAULT 'ccccccccc', bw_pi TEXT DEFAULT 'ccccccccc',
  bw_fei TEXT DEFAULT 'ccccccccc', bw_sheng TEXT DEFAULT 'ccccccccc', bw_xiaocang TEXT DEFAULT 'ccccccccc', bw_dang TEXT DEFAULT 'ccccccccc',
  bw_wei TEXT DEFAULT 'ccccccccc', bw_dacang TEXT DEFAULT 'ccccccccc', bw_pangguang TEXT DEFAULT 'ccccccccc', bw_nvzibao TEXT DEFAULT 'ccccccccc',
  bw_sangj TEXT DEFAULT 'ccccccccc', bw_zhongj TEXT DEFAULT 'ccccccccc', bw_xiaj TEXT DEFAULT 'ccccccccc', bw_sanj TEXT DEFAULT 'ccccccccc',
  bw_chongren TEXT DEFAULT 'ccccccccc', zf_zj TEXT DEFAULT 'ccccccccc'
);

-- Formula composition; id is fangji.id, yl the dose.
CREATE TABLE FJZC (
  id INTEGER DEFAULT 0, zhucheng TEXT COLLATE NOCASE DEFAULT '', yfa TEXT COLLATE NOCASE DEFAULT '',
  yl NUMERIC DEFAULT 0, dw TEXT COLLATE NOCASE DEFAULT '', ok INTEGER DEFAULT 0
);

-- Scoring categories (rows below).
CREATE TABLE hexbianz (
  id INTEGER DEFAULT 0, fl TEXT COLLATE NOCASE DEFAULT '', bingyin_w_x_zx TEXT COLLATE NOCASE DEFAULT '',
  kjmc TEXT COLLATE NOCASE DEFAULT '', probility INTEGER DEFAULT 0
);

-- Syndrome patterns.
CREATE TABLE zxybzxyhzxt (
  id INTEGER DEFAULT 0, py TEXT COLLATE NOCASE DEFAULT '', zy_zhengxing TEXT COLLATE NOCASE DEFAULT '',
  binji TEXT COLLATE NOCASE DEFAULT '', zy_gainian TEXT COLLATE NOCASE DEFAULT '', zzmc TEXT COLLATE NOCASE DEFAULT '',
  probility INTEGER DEFAULT 0,
  bw_biaoz TEXT DEFAULT 'ccccccccc', bw_luiz TEXT DEFAULT 'ccccccccc', bw_bbbl TEXT DEFAULT 'ccccccccc', bx_han TEXT DEFAULT 'ccccccccc',
  bx_re TEXT DEFAULT 'ccccccccc', bx_hanrejaza TEXT DEFAULT 'ccccccccc', bx_xui TEXT DEFAULT 'ccccccccc', bx_shi TEXT DEFAULT 'ccccccccc',
  bx_xuishijza TEXT DEFAULT 'ccccccccc', by_fong TEXT DEFAULT 'ccccccccc', by_han TEXT DEFAULT 'ccccccccc', by_shu TEXT DEFAULT 'ccccccccc',
  by_si TEXT DEFAULT 'ccccccccc', by_zhao TEXT DEFAULT 'ccccccccc', by_re TEXT DEFAULT 'ccccccccc', by_huo TEXT DEFAULT 'ccccccccc',
  by_du TEXT DEFAULT 'ccccccccc', by_tang TEXT DEFAULT 'ccccccccc', by_xieyui TEXT DEFAULT 'ccccccccc', by_qizi TEXT DEFAULT 'ccccccccc',
  by_sizhi TEXT DEFAULT 'ccccccccc', by_suiyin TEXT DEFAULT 'ccccccccc', by_cong TEXT DEFAULT 'ccccccccc', xui_qui TEXT DEFAULT 'ccccccccc',
  xui_xue TEXT DEFAULT 'ccccccccc', xui_ying TEXT DEFAULT 'ccccccccc', xui_yang TEXT DEFAULT 'ccccccccc', xui_jing TEXT DEFAULT 'ccccccccc',
  xui_jn TEXT DEFAULT 'ccccccccc', bw_xing TEXT DEFAULT 'ccccccccc', bw_gan TEXT DEFAULT 'ccccccccc', bw_pi TEXT DEFAULT 'ccccccccc',
  bw_fei TEXT DEFAULT 'ccccccccc', bw_sheng TEXT DEFAULT 'ccccccccc', bw_xiaocang TEXT DEFAULT 'ccccccccc', bw_dang TEXT DEFAULT 'ccccccccc',
  bw_wei TEXT DEFAULT 'ccccccccc', bw_dacang TEXT DEFAULT 'ccccccccc', bw_pangguang TEXT DEFAULT 'ccccccccc', bw_nvzibao TEXT DEFAULT 'ccccccccc',
  bw_sangj TEXT DEFAULT 'ccccccccc', bw_zhongj TEXT DEFAULT 'ccccccccc', bw_xiaj TEXT DEFAULT 'ccccccccc', bw_sanj TEXT DEFAULT 'ccccccccc',
  bw_chongren TEXT DEFAULT 'ccccccccc', zf_zj TEXT DEFAULT 'ccccccccc'
);

-- Reference records.
CREATE TABLE zfbz (
  zxsjid INTEGER DEFAULT 0, zy_zhengxing TEXT COLLATE NOCASE DEFAULT '', binji TEXT COLLATE NOCASE DEFAULT '',
  zhifa TEXT COLLATE NOCASE DEFAULT '', 禁忌 TEXT COLLATE NOCASE DEFAULT '', sm TEXT COLLATE NOCASE DEFAULT '',
  bw_biaoz TEXT DEFAULT 'ccccccccc', bw_luiz TEXT DEFAULT 'ccccccccc', bw_bbbl TEXT DEFAULT 'ccccccccc', bx_han TEXT DEFAULT 'ccccccccc',
  bx_re TEXT DEFAULT 'ccccccccc', bx_hanrejaza TEXT DEFAULT 'ccccccccc', bx_xui TEXT DEFAULT 'ccccccccc', bx_shi TEXT DEFAULT 'ccccccccc',
  bx_xuishijza TEXT DEFAULT 'ccccccccc', by_fong TEXT DEFAULT 'ccccccccc', by_han TEXT DEFAULT 'ccccccccc', by_shu TEXT DEFAULT 'ccccccccc',
  by_si TEXT DEFAULT 'ccccccccc', by_zhao TEXT DEFAULT 'ccccccccc', by_re TEXT DEFAULT 'ccccccccc', by_huo TEXT DEFAULT 'ccccccccc',
  by_du TEXT DEFAULT 'ccccccccc', by_tang TEXT DEFAULT 'ccccccccc', by_xieyui TEXT DEFAULT 'ccccccccc', by_qizi TEXT DEFAULT 'ccccccccc',
  by_sizhi TEXT DEFAULT 'ccccccccc', by_suiyin TEXT DEFAULT 'ccccccccc', by_cong TEXT DEFAULT 'ccccccccc', xui_qui TEXT DEFAULT 'ccccccccc',
  xui_xue TEXT DEFAULT 'ccccccccc', xui_ying TEXT DEFAULT 'ccccccccc', xui_yang TEXT DEFAULT 'ccccccccc', xui_jing TEXT DEFAULT 'ccccccccc',
  xui_jn TEXT DEFAULT 'ccccccccc', bw_xing TEXT DEFAULT 'ccccccccc', bw_gan TEXT DEFAULT 'ccccccccc', bw_pi TEXT DEFAULT 'ccccccccc',
  bw_fei TEXT DEFAULT 'ccccccccc', bw_sheng TEXT DEFAULT 'ccccccccc', bw_xiaocang TEXT DEFAULT 'ccccccccc', bw_dang TEXT DEFAULT 'ccccccccc',
  bw_wei TEXT DEFAULT 'ccccccccc', bw_dacang TEXT DEFAULT 'ccccccccc', bw_pangguang TEXT DEFAULT 'ccccccccc', bw_nvzibao TEXT DEFAULT 'ccccccccc',
  bw_sangj TEXT DEFAULT 'ccccccccc', bw_zhongj TEXT DEFAULT 'ccccccccc', bw_xiaj TEXT DEFAULT 'ccccccccc', bw_sanj TEXT DEFAULT 'ccccccccc',
  bw_chongren TEXT DEFAULT 'ccccccccc', zf_zj TEXT DEFAULT 'ccccccccc'
);

-- Western disease id to formula and treatment.
CREATE TABLE hzjc (
  id INTEGER DEFAULT 0, zyfjmc TEXT COLLATE NOCASE DEFAULT '', zhifa TEXT COLLATE NOCASE DEFAULT ''
);

CREATE TABLE zjzl (
  id INTEGER PRIMARY KEY AUTOINCREMENT,
  xwmc TEXT COLLATE NOCASE DEFAULT '', zz TEXT COLLATE NOCASE DEFAULT '', zfa TEXT COLLATE NOCASE DEFAULT ''
);

CREATE TABLE zjxw (
  xwmc TEXT COLLATE NOCASE DEFAULT ''
);

-- The symptom tree: roots, first-level nodes, and zz rows as leaves.
CREATE TABLE 根节点 (
  根节点编号 TEXT COLLATE NOCASE DEFAULT '', 根节点名称 TEXT COLLATE NOCASE DEFAULT ''
);

CREATE TABLE 第一级子节点 (
  第一级子节点编号 TEXT COLLATE NOCASE DEFAULT '', 第一级子节点名称 TEXT COLLATE NOCASE DEFAULT '', 根节点编号 TEXT COLLATE NOCASE DEFAULT ''
);

-- zz1 and zz123 are saved queries over zz; zz1 is updated (update zz1 set ok=100 where zzmc=?).
CREATE VIEW zz1 AS SELECT zxsjid, zzmc, ok FROM zz;
CREATE TRIGGER zz1_update INSTEAD OF UPDATE ON zz1 BEGIN
  UPDATE zz SET ok = NEW.ok WHERE zxsjid = OLD.zxsjid;
END;
CREATE VIEW zz123 AS SELECT id, zzmc, zxsjid FROM zz;

-- The scoring categories that Form1 shows as spinners, one per row; kjmc names the spinner.
-- The ids are the ones HerbProbabilityUpdater.4 scores (15 is only read: 结块 feeds ExcessFlag).
-- The 病因 names are those ApplyComboBoxValues (HerbProbabilityUpdater.7) reads; the others
-- follow the herb editor's controls for the same flags.
INSERT INTO hexbianz (id, fl, bingyin_w_x_zx, kjmc) VALUES
  (1, '病因', '风', 'ComboBox_by_fong'), (2, '病因', '寒', 'ComboBox_by_han'),
  (3, '病因', '暑', 'ComboBox_by_su'), (4, '病因', '湿', 'ComboBox_by_si'),
  (5, '病因', '燥', 'ComboBox_by_zao'), (6, '病因', '热', 'ComboBox_by_re'),
  (7, '病因', '火', 'ComboBox_by_huo'), (8, '病因', '毒', 'ComboBox_by_du'),
  (9, '病因', '痰', 'ComboBox_by_tang'), (10, '病因', '血瘀', 'ComboBox_by_xueyu'),
  (11, '病因', '气滞', 'ComboBox_by_qizi'), (12, '病因', '食滞', 'ComboBox_by_shizi'),
  (13, '病因', '水饮', 'ComboBox_by_shuiyun'), (14, '病因', '虫', 'ComboBox_by_cong'),
  (15, '病因', '结块', 'ComboBox_by_jk'),
  (17, '病位', '心', 'ComboBox_bw_xing'), (18, '病位', '肝', 'ComboBox_bw_gan'),
  (19, '病位', '脾', 'ComboBox_bw_pi'), (20, '病位', '肺', 'ComboBox_bw_fei'),
  (21, '病位', '肾', 'ComboBox_bw_sheng'), (22, '病位', '小肠', 'ComboBox_bw_xiaochong'),
  (23, '病位', '胆', 'ComboBox_bw_dan'), (24, '病位', '胃', 'ComboBox_bw_wei'),
  (25, '病位', '大肠', 'ComboBox_bw_dachang'), (26, '病位', '膀胱', 'ComboBox_bw_pangguang'),
  (27, '病位', '女子胞', 'ComboBox_bw_nvzhibao'), (28, '病位', '上焦', 'ComboBox_bw_shangjiao'),
  (29, '病位', '中焦', 'ComboBox_bw_zhongjiao'), (30, '病位', '下焦', 'ComboBox_bw_xiajiao'),
  (31, '病位', '三焦', 'ComboBox_bw_sanjiao'), (32, '病位', '表', 'ComboBox_biaozheng'),
  (33, '病位', '里', 'ComboBox_lizheng'), (34, '病位', '半表半里', 'ComboBox_banbiaobanlizheng'),
  (35, '病性', '寒', 'ComboBox_bx_han'), (36, '病性', '热', 'ComboBox_bx_re'),
  (37, '病性', '虚', 'ComboBox_bx_xu'), (38, '病性', '实', 'ComboBox_bx_shi'),
  (39, '病性', '寒热夹杂', 'ComboBox_bx_hrjz'),
  (40, '正气', '气虚', 'ComboBox_xu_qixu'), (41, '正气', '血虚', 'ComboBox_xu_xiexu'),
  (42, '正气', '阴虚', 'ComboBox_xu_yingxu'), (43, '正气', '阳虚', 'ComboBox_xu_yangxu'),
  (44, '正气', '精虚', 'ComboBox_xu_jnxu'), (45, '正气', '津亏', 'ComboBox_xu_jingxu');
