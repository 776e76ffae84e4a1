-- 代替（stub）：ORCA データベースサーバーの代わりとなる PostgreSQL スキーマ。
-- frmMain の検索 SQL と ORCA_Get_NyukinCD が読む表・列だけを持つ。患者データは含めない。
CREATE TABLE tbl_ptnum (
    hospnum    integer NOT NULL,
    ptid       bigint  NOT NULL,
    ptnum      char(20) NOT NULL
);
CREATE TABLE tbl_ptinf (
    hospnum    integer NOT NULL,
    ptid       bigint  NOT NULL,
    kananame   varchar(100),
    name       varchar(100),
    sex        char(1),
    birthday   char(8)
);
CREATE TABLE tbl_hkncombi (
    hospnum           integer NOT NULL,
    ptid              bigint  NOT NULL,
    hkncombinum       integer NOT NULL,
    hknid             integer,
    koh1id            integer,
    hknnum            char(3),
    syu_tanseidoname  varchar(40) NOT NULL DEFAULT '',
    koh1_tanseidoname varchar(40) NOT NULL DEFAULT ''
);
CREATE TABLE tbl_pthkninf (
    hospnum    integer NOT NULL,
    ptid       bigint  NOT NULL,
    hknid      integer NOT NULL
);
CREATE TABLE tbl_ptkohinf (
    hospnum    integer NOT NULL,
    ptid       bigint  NOT NULL,
    kohid      integer NOT NULL
);
-- 請求（伝票）：hkncombinum は文字（検索 SQL で integer に変換）、金額は整数
CREATE TABLE tbl_syunou_main (
    hospnum        integer NOT NULL,
    ptid           bigint  NOT NULL,
    nyugaikbn      char(1) NOT NULL,
    denpnum        integer NOT NULL,
    hkncombinum    char(4) NOT NULL,
    skystymd       char(8),
    skyedymd       char(8),
    total_hknten   integer NOT NULL DEFAULT 0,
    total_money    integer NOT NULL DEFAULT 0,
    jihi_total     integer NOT NULL DEFAULT 0,
    jihi_total_tax integer NOT NULL DEFAULT 0,
    jihi_tax       integer NOT NULL DEFAULT 0,
    denpjtikbn     char(1),
    jihi_1 integer NOT NULL DEFAULT 0, jihi_1_tax integer NOT NULL DEFAULT 0,
    jihi_2 integer NOT NULL DEFAULT 0, jihi_2_tax integer NOT NULL DEFAULT 0,
    jihi_3 integer NOT NULL DEFAULT 0, jihi_3_tax integer NOT NULL DEFAULT 0,
    jihi_4 integer NOT NULL DEFAULT 0, jihi_4_tax integer NOT NULL DEFAULT 0,
    jihi_5 integer NOT NULL DEFAULT 0, jihi_5_tax integer NOT NULL DEFAULT 0,
    jihi_6 integer NOT NULL DEFAULT 0, jihi_6_tax integer NOT NULL DEFAULT 0,
    jihi_7 integer NOT NULL DEFAULT 0, jihi_7_tax integer NOT NULL DEFAULT 0,
    jihi_8 integer NOT NULL DEFAULT 0, jihi_8_tax integer NOT NULL DEFAULT 0,
    jihi_9 integer NOT NULL DEFAULT 0, jihi_9_tax integer NOT NULL DEFAULT 0,
    jihi_10 integer NOT NULL DEFAULT 0, jihi_10_tax integer NOT NULL DEFAULT 0
);
-- 入院の室料差額（行がないこともある）
CREATE TABLE tbl_syunou_nyuin (
    hospnum          integer NOT NULL,
    ptid             bigint  NOT NULL,
    nyugaikbn        char(1) NOT NULL,
    denpnum          integer NOT NULL,
    rmsagaku         integer,
    rmsagaku_tax_sai integer
);
-- 入金明細：dailykey は yyyymmddHHmm で始まる文字列
CREATE TABLE tbl_syumei (
    hospnum      integer NOT NULL,
    ptid         bigint  NOT NULL,
    nyugaikbn    char(1) NOT NULL,
    denpnum      integer NOT NULL,
    denpedanum   integer NOT NULL DEFAULT 1,
    dailykey     varchar(30) NOT NULL,
    nyukin_hoho  char(2) NOT NULL DEFAULT '01',
    joutaikbn    char(1) NOT NULL,
    nyuhen_kbn   char(1),
    skymoney     integer NOT NULL DEFAULT 0,
    nyuhen_money integer NOT NULL DEFAULT 0
);
-- システム管理（管理コード 1041：入金方法 コード・名称）
CREATE TABLE tbl_syskanri (
    hospnum    integer NOT NULL,
    kanricd    char(4) NOT NULL,
    kbncd      char(8) NOT NULL,
    kanritbl   varchar(200) NOT NULL
);
INSERT INTO tbl_syskanri (hospnum, kanricd, kbncd, kanritbl) VALUES
    (1, '1041', '01', '現金'),
    (1, '1041', '02', '振込'),
    (1, '1041', '03', 'クレジット'),
    (1, '1041', '04', '口座振替');
