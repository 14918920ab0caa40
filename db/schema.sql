-- MT1001 customer master maintenance: the tables the program reads and writes.

-- Messages read by FncGET_MSG(main, sub)
CREATE TABLE MSG (
    MAIN_CD integer NOT NULL,
    SUB_CD  integer NOT NULL,
    MSG1    text NOT NULL DEFAULT '',
    MSG2    text NOT NULL DEFAULT '',
    PRIMARY KEY (MAIN_CD, SUB_CD)
);

-- Customer master (KMF) and its copy (SKMF, with the delete flag)
CREATE TABLE KMF (
    KAISHA integer NOT NULL, KOKYAKU_CD bigint NOT NULL DEFAULT 0, KOKYAKU_CD_COMP bigint NOT NULL,
    KOKYAKU_NM text, KOKYAKU_KANA text, TEL_NO text, KEITAI_TEL_NO text, FAX_NO text,
    E_MAIL_ADDRESS text, E_MAIL_ADDRESS1 text, POST_NO text, ADDRESS1 text, ADDRESS2 text, ADDRESS3 text,
    PARENT_CD bigint, ENTERED_TEMPO_COD integer, TANTO_SYAIN_NO integer, SYOUKAI_KOKYAKU_CD bigint,
    ADD_YMD integer, SEX integer, KEKKON_ANI integer, BIRTHDATE integer, SYOKGYOU_ID integer,
    TIKU_CD integer, KOKYAKU_RANK integer,
    KOKYAKU_FREE_SEG1 integer, KOKYAKU_FREE_SEG2 integer, KOKYAKU_FREE_SEG3 integer,
    KOKYAKU_FREE_SEG4 integer, KOKYAKU_FREE_SEG5 integer, KOKYAKU_FREE_SEG6 integer,
    NAME_ATTRIBUTE integer, DMFLG integer, MAILFLG integer, BKKUBN integer, KAKFLG integer,
    URI_OYACODE bigint, GENDO numeric,
    SIME_DATE1 integer, SIME_SITE1 integer, SIME_DATE2 integer, SIME_SITE2 integer,
    SIME_DATE3 integer, SIME_SITE3 integer, SIME_DATE4 integer, SIME_SITE4 integer,
    KOKYAKU_KBN integer, UPD_YMD integer, LAST_BUY_YMD integer, POINT integer, MEMO text,
    KAITAKU_YMD integer, HEN_YMD integer, DEL_YMD integer, KOS_DATE integer, KOS_TIME integer,
    TNMTNO integer, PGMID text, POINT_RNK_UPD_TIME integer, POINT_RNK integer, YUKO_YMD integer,
    PRIMARY KEY (KAISHA, KOKYAKU_CD_COMP)
);
CREATE TABLE SKMF (LIKE KMF INCLUDING ALL, DEL_FLAG integer NOT NULL DEFAULT 0);

-- Postal codes, staff, stores and other names
CREATE TABLE ZIPMF (ZIP_CD integer PRIMARY KEY, ADDRESS1 text NOT NULL, ADDRESS2 text NOT NULL DEFAULT '');
CREATE TABLE TANTO (
    KAISHA integer NOT NULL, TANTO_CD bigint NOT NULL, TANTO_NM text NOT NULL,
    PASSWORD integer NOT NULL DEFAULT 0, TANTO_LEVEL integer NOT NULL DEFAULT 0,
    PRIMARY KEY (KAISHA, TANTO_CD)
);
CREATE TABLE TENPO (KAISHA integer NOT NULL, TENPO_CD integer NOT NULL, TENPO_NM text NOT NULL, PRIMARY KEY (KAISHA, TENPO_CD));
CREATE TABLE SNAME (
    KAISHA integer NOT NULL, MAIN_CD integer NOT NULL, SUB_CD bigint NOT NULL, SNAME_NM text NOT NULL,
    VALUE1 numeric NOT NULL DEFAULT 0,
    PRIMARY KEY (KAISHA, MAIN_CD, SUB_CD)
);

-- Point history written by clsURTZ: the slip rows and the sales-total history
CREATE TABLE URTZ (
    KAISHA integer, S_DATE integer, TENPO integer, REGNO integer, KUBN integer, KYAKU bigint, CCD bigint,
    DDATE integer, DENP integer, KYKSO integer, UTIME integer, DKUBN integer,
    DATA1 numeric, DATA5 numeric, DATA7 numeric, TANTO bigint,
    SYS_DATE integer, SYS_TIME integer, TNMTNO integer, PGMID text
);
CREATE TABLE URTZ_RIREKI (LIKE URTZ);
CREATE SEQUENCE URITZ_SEQ_999 MAXVALUE 999 CYCLE;

-- What the program needs to start and speak
INSERT INTO MSG VALUES
 (11, 0, '登録してもよろしいですか？', ''),
 (12, 0, '変更してもよろしいですか？', ''),
 (13, 0, '削除してもよろしいですか？', ''),
 (32, 0, 'パスワードが違います。', ''),
 (41, 0, '新規登録はできません。', ''),
 (42, 0, '変更・削除はできません。', ''),
 (90, 90, '画面定義ファイルが読めません。処理を終了します。', ''),
 (92, 0, '現在の処理ではこのタブの項目は選択できません。', ''),
 (122, 81, '顧客を登録しました', ''),
 (122, 82, '顧客を変更しました', ''),
 (122, 83, '顧客を削除しました', ''),
 (122, 85, '顧客コード', 'は既に登録されています。'),
 (122, 86, '顧客コード', 'は登録されていません。'),
 (122, 89, '処理できませんでした', '');
INSERT INTO TANTO VALUES (1, 1, '本部担当', 0, 1);
INSERT INTO TENPO VALUES (1, 1, '本店');
INSERT INTO SNAME VALUES (1, 999, 1, '有効年数', 1);
