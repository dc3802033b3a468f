-- MT1005 顧客売上履歴問合せ: the tables the program reads, on PostgreSQL (the Oracle server's
-- replacement), with sample data. Dates are laid relative to the day the file is loaded, so the
-- history always covers this year and last year. Load: psql -d mt1005 -f src/DB/MT1005.sql
DROP TABLE IF EXISTS MSG, SYSTM, TENPO, TANTO, BUMON, MAKER, SNAME, SYOHN, KMF, URIMEI, URITRN, URIKAKE CASCADE;

-- Oracle's NVL, which the given SQL uses.
CREATE OR REPLACE FUNCTION NVL(anycompatible, anycompatible) RETURNS anycompatible
    AS 'SELECT coalesce($1, $2)' LANGUAGE sql IMMUTABLE;

-- Days back from the load date as yyyymmdd.
CREATE OR REPLACE FUNCTION MT1005_DAY(integer) RETURNS integer
    AS 'SELECT to_char(current_date - $1, ''YYYYMMDD'')::integer' LANGUAGE sql STABLE;

CREATE TABLE MSG (CD integer PRIMARY KEY, MSG varchar(100) NOT NULL);
CREATE TABLE SYSTM (KAISYA integer PRIMARY KEY, HAJIME integer NOT NULL, SIME integer NOT NULL);
CREATE TABLE TENPO (KAISYA integer, CD integer, NM varchar(40), PRIMARY KEY (KAISYA, CD));
CREATE TABLE TANTO (KAISYA integer, CD bigint, NM varchar(40), PASSWORD integer DEFAULT 0, LEVEL integer DEFAULT 0, PRIMARY KEY (KAISYA, CD));
CREATE TABLE BUMON (KAISYA integer, CD integer, NM varchar(40), PRIMARY KEY (KAISYA, CD));
CREATE TABLE MAKER (KAISYA integer, CD integer, NM varchar(40), PRIMARY KEY (KAISYA, CD));
-- その他名称: MAIN 1/22 入金の種類, 6 サイズ, 7 取引区分, 8 色, 91-96 自由区分, 999 設定（VALUE1）
CREATE TABLE SNAME (KAISYA integer, MAIN integer, SUB bigint, NM varchar(40), VALUE1 numeric(12,2) DEFAULT 0, PRIMARY KEY (KAISYA, MAIN, SUB));
CREATE TABLE SYOHN (KAISYA integer, TENPO integer, CD bigint, NM varchar(60), PRIMARY KEY (KAISYA, TENPO, CD));
-- 顧客マスタ: one row per card (CCD) of a customer (CD)
CREATE TABLE KMF (
    KAISYA integer NOT NULL, CD bigint NOT NULL, CCD bigint NOT NULL, NM varchar(40), KANA varchar(40),
    TYMD integer DEFAULT 0, TEL varchar(20) DEFAULT '', KEITAI varchar(20) DEFAULT '', ZIPCD varchar(10) DEFAULT '',
    SEX integer DEFAULT 0, ADDR1 varchar(60) DEFAULT '', ADDR2 varchar(60) DEFAULT '', ADDR3 varchar(60) DEFAULT '',
    MAIL varchar(60) DEFAULT '', NYUKAI integer DEFAULT 0, TENPO integer DEFAULT 0, TANTO integer DEFAULT 0,
    KAKFLG integer DEFAULT 0, SIME1 integer DEFAULT 0, MEIFLG integer DEFAULT 0, MARR integer DEFAULT 0,
    SYKGYO integer DEFAULT 0, RANK integer DEFAULT 0, DMFLG integer DEFAULT 0,
    SKUBN1 integer DEFAULT 0, SKUBN2 integer DEFAULT 0, SKUBN3 integer DEFAULT 0,
    SKUBN4 integer DEFAULT 0, SKUBN5 integer DEFAULT 0, SKUBN6 integer DEFAULT 0,
    MEMO varchar(100) DEFAULT '', POINT integer DEFAULT 0, UDATE integer DEFAULT 0,
    PRIMARY KEY (KAISYA, CCD));
-- 売上明細: KUBN 1 売上, 2 返品 (returns carry negative quantities and amounts)
CREATE TABLE URIMEI (
    KAISYA integer NOT NULL, KYAKU bigint NOT NULL, S_DATE integer NOT NULL, TENPO integer NOT NULL,
    TANTO integer NOT NULL, KUBN integer NOT NULL, REGNO integer NOT NULL, DENP integer NOT NULL, GYO integer NOT NULL,
    JAN bigint NOT NULL DEFAULT 0, BUMON integer DEFAULT 0, MAKER integer DEFAULT 0, HINBAN varchar(20) DEFAULT '',
    COLONO integer DEFAULT 0, COLOR varchar(20) DEFAULT '', SIZENO integer DEFAULT 0, SSIZE varchar(20) DEFAULT '',
    KOSU numeric(10,2) DEFAULT 0, URKEIS numeric(12,0) DEFAULT 0, NEBKS numeric(12,0) DEFAULT 0,
    OTAX numeric(12,0) DEFAULT 0, ITAX numeric(12,0) DEFAULT 0,
    APOINT integer DEFAULT 0, TPOINT integer DEFAULT 0, KPOINT integer DEFAULT 0,
    PRIMARY KEY (KAISYA, S_DATE, TENPO, REGNO, DENP, GYO));
-- 売上以外の取引 (入金など): DKUBN is SNAME 7; for DKUBN 2 DATA3 is SNAME 1 and DATA4 SNAME 22
CREATE TABLE URITRN (
    KAISYA integer NOT NULL, KYAKU bigint NOT NULL, DKUBN integer NOT NULL, S_DATE integer NOT NULL,
    TENPO integer NOT NULL, TANTO integer NOT NULL, KUBN integer NOT NULL, REGNO integer NOT NULL,
    DENP integer NOT NULL, GYO integer NOT NULL, DATA1 numeric(12,0) DEFAULT 0, DATA3 integer DEFAULT 0, DATA4 integer DEFAULT 0,
    PRIMARY KEY (KAISYA, S_DATE, TENPO, REGNO, DENP, GYO));
-- 売掛残高: the customer's receivable balance from S_DATE on
CREATE TABLE URIKAKE (KAISYA integer, TENPO integer, KYAKU bigint, S_DATE integer, KURI numeric(12,0), PRIMARY KEY (KAISYA, TENPO, KYAKU, S_DATE));

INSERT INTO MSG VALUES
 (15, '該当するデータがありません。'),
 (16, '期間の指定に誤りがあります。（開始日＞終了日）'),
 (20, 'ファイルの書出しでエラーが発生しました。'),
 (21, 'ファイルの書出しを中止しました。'),
 (22, 'ＣＳＶファイルを書出しました。'),
 (23, 'ファイル名に誤りがあります。'),
 (26, 'ＣＳＶファイルを書出します。'),
 (27, 'ＣＳＶファイルの書出し先を選択してください。'),
 (29, 'ＰＤＦファイルを書出します。'),
 (32, 'パスワードが違います。'),
 (37, 'データを検索しています。しばらくお待ちください。'),
 (86, 'は登録されていません。'),
 (90, '画面定義ファイルが読み込めません。'),
 (122, '顧客が見つかりません。');

INSERT INTO SYSTM VALUES (1, 3, 99);
INSERT INTO TENPO VALUES (1, 1, '本店'), (1, 2, '駅前店');
INSERT INTO TANTO VALUES (1, 1, '鈴木 一郎', 0, 5), (1, 2, '田中 二郎', 1111, 3);
INSERT INTO BUMON VALUES (1, 10, '婦人服'), (1, 20, '紳士服'), (1, 30, '雑貨');
INSERT INTO MAKER VALUES (1, 100, 'アオヤマ商事'), (1, 200, 'サクラ織物');
INSERT INTO SNAME (KAISYA, MAIN, SUB, NM, VALUE1) VALUES
 (1, 1, 1, '現金', 0), (1, 1, 2, 'カード', 0),
 (1, 22, 1, '店頭', 0), (1, 22, 2, '振込', 0),
 (1, 6, 1, 'Ｓ', 0), (1, 6, 2, 'Ｍ', 0), (1, 6, 3, 'Ｌ', 0),
 (1, 7, 0, '（なし）', 0), (1, 7, 2, '売掛入金', 0), (1, 7, 3, 'ポイント調整', 0),
 (1, 8, 1, 'ホワイト', 0), (1, 8, 2, 'ネイビー', 0), (1, 8, 3, 'レッド', 0),
 (1, 91, 1, '地元', 0), (1, 92, 1, '学生', 0), (1, 93, 1, 'Ａ会員', 0),
 (1, 94, 1, '紹介', 0), (1, 95, 1, '車', 0), (1, 96, 1, '平日', 0),
 (1, 999, 49, '色の指定', 0), (1, 999, 50, 'サイズの指定', 0), (1, 999, 51, '処理内容の指定', 1),
 (1, 999, 63, '顧客ラベル', 20), (1, 999, 148, '売上計上基準', 0);
INSERT INTO SYOHN VALUES
 (1, 0, 4901234567894, 'ウールコート'), (1, 0, 4901234567900, 'コットンシャツ'),
 (1, 1, 4901234567900, 'コットンシャツ（本店）'), (1, 0, 4901234567917, 'レザーベルト');
INSERT INTO KMF (KAISYA, CD, CCD, NM, KANA, TYMD, TEL, KEITAI, ZIPCD, SEX, ADDR1, ADDR2, ADDR3, MAIL, NYUKAI,
                 TENPO, TANTO, KAKFLG, SIME1, MEIFLG, MARR, SYKGYO, RANK, DMFLG,
                 SKUBN1, SKUBN2, SKUBN3, SKUBN4, SKUBN5, SKUBN6, MEMO, POINT, UDATE) VALUES
 (1, 1, 1000000001, '山田 太郎', 'ﾔﾏﾀﾞ ﾀﾛｳ', 19800515, '03-1111-2222', '090-1111-2222', '100-0001', 2,
  '東京都千代田区', '千代田1-1', 'メゾン千代田101', 'yamada@example.jp', 20150401, 1, 1, 1, 20, 0, 2, 3, 2, 0,
  1, 1, 1, 1, 1, 1, '優良顧客', 1250, MT1005_DAY(3)),
 (1, 1, 1000000011, '山田 太郎', 'ﾔﾏﾀﾞ ﾀﾛｳ', 19800515, '03-1111-2222', '090-1111-2222', '100-0001', 2,
  '東京都千代田区', '千代田1-1', 'メゾン千代田101', 'yamada@example.jp', 20150401, 1, 1, 1, 20, 0, 2, 3, 2, 0,
  1, 1, 1, 1, 1, 1, '優良顧客（予備カード）', 1250, MT1005_DAY(3)),
 (1, 2, 1000000002, '山本 花子', 'ﾔﾏﾓﾄ ﾊﾅｺ', 19920228, '06-3333-4444', '', '530-0001', 1,
  '大阪府大阪市北区', '梅田2-2', '', '', 20200110, 2, 2, 0, 99, 1, 1, 1, 1, 1,
  0, 0, 0, 0, 0, 0, '', 300, MT1005_DAY(40)),
 (1, 3, 1000000003, '佐藤 次郎', 'ｻﾄｳ ｼﾞﾛｳ', 19751103, '011-555-6666', '', '060-0001', 2,
  '北海道札幌市中央区', '北1条西1', '', '', 20240301, 1, 2, 0, 99, 0, 0, 0, 0, 0,
  0, 0, 0, 0, 0, 0, '', 0, 0);

-- 山田 太郎: a purchase every month for two years, a return, and a product line by department (JAN 0).
INSERT INTO URIMEI (KAISYA, KYAKU, S_DATE, TENPO, TANTO, KUBN, REGNO, DENP, GYO, JAN, BUMON, MAKER, HINBAN,
                    COLONO, COLOR, SIZENO, SSIZE, KOSU, URKEIS, NEBKS, OTAX, ITAX, APOINT, TPOINT, KPOINT)
SELECT 1, 1, MT1005_DAY(3 + 30 * n), 1 + n % 2, 1 + n % 2, 1, 1, 1000 + n, 1, 4901234567900, 20, 100, 'SH-01',
       2, 'NAVY', 2, 'M', 1, 4000 + 100 * n, 0, 0, 400 + 10 * n, 40, 0, 0
  FROM generate_series(0, 23) AS n;
INSERT INTO URIMEI VALUES
 (1, 1, MT1005_DAY(3), 1, 1, 1, 1, 1000, 2, 4901234567894, 10, 200, 'CT-09', 1, 'WHITE', 3, 'L', 1, 25000, 1000, 0, 2500, 250, 0, 0),
 (1, 1, MT1005_DAY(3), 1, 1, 1, 1, 1000, 3, 0, 30, 0, '', 0, '', 0, '', 2, 1200, 0, 0, 120, 12, 0, 0),
 (1, 1, MT1005_DAY(2), 1, 1, 2, 1, 1100, 1, 4901234567917, 30, 100, 'BL-02', 3, 'RED', 0, 'FREE', -1, -3000, 0, 0, -300, -30, 0, 0),
 (1, 2, MT1005_DAY(40), 2, 2, 1, 2, 2000, 1, 4901234567917, 30, 100, 'BL-02', 3, 'RED', 0, 'FREE', 1, 3000, 0, 0, 300, 30, 0, 0);
INSERT INTO URITRN VALUES
 (1, 1, 2, MT1005_DAY(10), 1, 1, 1, 1, 1050, 1, 5000, 1, 2),
 (1, 1, 3, MT1005_DAY(20), 1, 1, 1, 1, 1060, 1, 100, 0, 0);
INSERT INTO URIKAKE VALUES
 (1, 1, 1, MT1005_DAY(100), 15000),
 (1, 1, 1, MT1005_DAY(10), 10000);
