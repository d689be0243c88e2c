-- ===== tables (all three files: account4.mdb / account4_PRIVATE.mdb / account4_Sole.mdb) =====
-- Booleans are stored Jet-style: True = -1, False = 0, declared BOOLEAN (Mono.Data.Sqlite maps to System.Boolean).
-- Dates are stored as Mono.Data.Sqlite ISO text 'yyyy-MM-dd HH:mm:ss[.fffffff]', declared DATETIME.
-- All text columns COLLATE NOCASE (Jet compares text case-insensitively: 'MONTH' vs 'month').
CREATE TABLE M_勘定科目 (
  勘定科目ID   TEXT NOT NULL COLLATE NOCASE PRIMARY KEY,   -- 4 digits, prefix chain 1/2/3 = 大/中/小分類 code
  貸借         TEXT COLLATE NOCASE,                        -- '1' 借方, '-1' 貸方 (admin writes text)
  大分類       TEXT COLLATE NOCASE,
  中分類       TEXT COLLATE NOCASE,
  小分類       TEXT COLLATE NOCASE,
  科目名称     TEXT COLLATE NOCASE,
  補助科目有無 BOOLEAN NOT NULL DEFAULT 0,
  集計可否     BOOLEAN NOT NULL DEFAULT -1,
  非表示       BOOLEAN NOT NULL DEFAULT 0,
  入力可否     BOOLEAN NOT NULL DEFAULT 0,
  入力キー     TEXT COLLATE NOCASE,                        -- optional; only source for Q_入力用科目.入力キー
  ユーザID     INTEGER NOT NULL DEFAULT 0                  -- 0 on every row; the admin's frm補助科目 filters by it
);
CREATE TABLE M_補助科目 (
  ユーザID       INTEGER NOT NULL,                         -- 0 = template rows
  補助科目ID     TEXT NOT NULL COLLATE NOCASE,             -- 2 chars, '00' = the account itself
  勘定科目ID     TEXT NOT NULL COLLATE NOCASE,
  補助科目名     TEXT COLLATE NOCASE,
  種類           TEXT COLLATE NOCASE,
  残高           INTEGER DEFAULT 0,
  備考           TEXT COLLATE NOCASE,
  集計可否       BOOLEAN NOT NULL DEFAULT -1,
  非表示         BOOLEAN NOT NULL DEFAULT 0,
  入力可否       BOOLEAN NOT NULL DEFAULT 0,               -- -1 = not postable (parent), 0 = postable
  ユーザー設定1  TEXT COLLATE NOCASE,
  ユーザー設定2  TEXT COLLATE NOCASE,
  PRIMARY KEY (ユーザID, 勘定科目ID, 補助科目ID)
);
CREATE TABLE M_ユーザ管理 (
  ユーザID   INTEGER NOT NULL PRIMARY KEY,                 -- MAX+1 computed by frmRegistUser, not autonumber
  ユーザ名   TEXT COLLATE NOCASE,
  パスワード TEXT COLLATE NOCASE
);
CREATE TABLE M_設定値 (
  ユーザID INTEGER NOT NULL,
  設定ID   INTEGER NOT NULL,
  コード   TEXT NOT NULL COLLATE NOCASE,
  データ   TEXT COLLATE NOCASE,
  名称     TEXT COLLATE NOCASE,
  属性1    TEXT COLLATE NOCASE,
  属性2    TEXT COLLATE NOCASE,
  属性3    TEXT COLLATE NOCASE,
  PRIMARY KEY (ユーザID, 設定ID),
  UNIQUE (ユーザID, コード)
);
CREATE TABLE M_13月 (
  ユーザID INTEGER NOT NULL,
  月       INTEGER NOT NULL,                               -- 1..12, 13 = 決算(年次)
  開始日   DATETIME,
  終了日   DATETIME,
  思い出   TEXT COLLATE NOCASE,                            -- memo (300+ chars)
  PRIMARY KEY (ユーザID, 月)
);
CREATE TABLE M_月 ( 月 INTEGER NOT NULL PRIMARY KEY );    -- exactly 1..12
CREATE TABLE T_伝票 (
  伝票ID           INTEGER PRIMARY KEY AUTOINCREMENT,      -- read back by SELECT MAX(伝票ID); never reused (like Jet autonumber)
  ユーザID         INTEGER NOT NULL,
  伝票日付         DATETIME,
  借方勘定科目ID   TEXT COLLATE NOCASE,                    -- '0' on opening vouchers' counter side
  借方補助科目ID   TEXT COLLATE NOCASE,
  貸方勘定科目ID   TEXT COLLATE NOCASE,
  貸方補助科目ID   TEXT COLLATE NOCASE,
  金額             INTEGER DEFAULT 0,
  摘要             TEXT COLLATE NOCASE,
  期初             BOOLEAN NOT NULL DEFAULT 0,
  期末             BOOLEAN NOT NULL DEFAULT 0,
  伝票登録日       DATETIME
);
CREATE INDEX IX_T_伝票_user ON T_伝票(ユーザID, 伝票日付);
CREATE TABLE T_伝票集計 (
  ユーザID   INTEGER NOT NULL,
  年         INTEGER,                                      -- not written by the admin program
  月         INTEGER NOT NULL,                             -- 0 opening, 1..12, 13 closing
  勘定科目ID TEXT NOT NULL COLLATE NOCASE,
  補助科目ID TEXT NOT NULL COLLATE NOCASE,
  金額       INTEGER DEFAULT 0,                            -- must default 0: UPDATE 金額=[金額]+x
  予算       INTEGER DEFAULT 0,                            -- must default 0: read into Integer
  PRIMARY KEY (ユーザID, 月, 勘定科目ID, 補助科目ID)
);
CREATE TABLE T_摘要 (
  摘要ID       INTEGER PRIMARY KEY AUTOINCREMENT,
  ユーザID     INTEGER NOT NULL,
  入力フォーム INTEGER,                                    -- 1 現金,2 電子マネー,3 カードポイント,4 普通預金,5 カード,6 振替,7 売掛,8 買掛
  相手科目ID   INTEGER,                                    -- 6-digit number, e.g. 501003
  摘要         TEXT COLLATE NOCASE,
  カウント     INTEGER DEFAULT 0,
  登録日付     DATETIME DEFAULT (strftime('%Y-%m-%d %H:%M:%S','now','localtime'))
);
CREATE TABLE T_システム年月日 (
  SYS_KBN TEXT NOT NULL COLLATE NOCASE PRIMARY KEY,        -- 'INS' = first start date
  D_DATE  TEXT COLLATE NOCASE                              -- 'yyyyMMdd' text, '' until first start
);
CREATE TABLE T_ライセンス (
  L_YEAR        TEXT NOT NULL COLLATE NOCASE PRIMARY KEY,  -- '2026'
  LICENSE_KEY   TEXT COLLATE NOCASE,                       -- STANDARD
  F_LICENSE_KEY TEXT COLLATE NOCASE,                       -- FAMILY
  P_LICENSE_KEY TEXT COLLATE NOCASE,                       -- PRIVATE
  S_LICENSE_KEY TEXT COLLATE NOCASE,                       -- KOZINZIGYOUNUSHI (admin never writes it)
  REG_FLG       TEXT COLLATE NOCASE DEFAULT '0'            -- '0' trial, '1'..'4' registered edition
);
-- ===== helper tables used only by the saved queries (edition-specific seeds) =====
CREATE TABLE M_見出し ( 科目ID TEXT NOT NULL PRIMARY KEY, 名称 TEXT );              -- group header rows
CREATE TABLE M_集計行 ( 科目ID TEXT NOT NULL, 名称 TEXT, 接頭辞 TEXT NOT NULL, 符号 INTEGER NOT NULL,
                        PRIMARY KEY (科目ID, 接頭辞) );                               -- summary rows x99998/x99999
-- ===== parameter-free helper view =====
CREATE VIEW V_科目名 AS                                    -- display name of every (user, account, sub-account)
SELECT h.ユーザID, h.勘定科目ID, h.補助科目ID, h.勘定科目ID || h.補助科目ID AS 科目ID,
       CASE WHEN h.補助科目ID = '00' THEN a.科目名称 ELSE a.科目名称 || ' / ' || h.補助科目名 END AS 表示名称
FROM M_補助科目 h JOIN M_勘定科目 a ON a.勘定科目ID = h.勘定科目ID;
CREATE VIEW V_伝票 AS                                      -- vouchers with both side names
SELECT d.伝票ID, d.ユーザID, d.伝票日付, d.借方勘定科目ID, d.借方補助科目ID, d.貸方勘定科目ID, d.貸方補助科目ID,
       d.借方勘定科目ID || d.借方補助科目ID AS 借方ID, d.貸方勘定科目ID || d.貸方補助科目ID AS 貸方ID,
       IFNULL(nl.表示名称, '') AS 借方名称, IFNULL(nr.表示名称, '') AS 貸方名称,
       d.金額, d.摘要, d.期初, d.期末
FROM T_伝票 d
LEFT JOIN V_科目名 nl ON nl.ユーザID = d.ユーザID AND nl.勘定科目ID = d.借方勘定科目ID AND nl.補助科目ID = d.借方補助科目ID
LEFT JOIN V_科目名 nr ON nr.ユーザID = d.ユーザID AND nr.勘定科目ID = d.貸方勘定科目ID AND nr.補助科目ID = d.貸方補助科目ID;
-- ===== registry of Jet saved queries (parameterised; expanded by the OleDb stand-in) =====
CREATE TABLE Z_保存クエリ ( 名前 TEXT NOT NULL PRIMARY KEY, パラメータ TEXT NOT NULL, SQL TEXT NOT NULL );
