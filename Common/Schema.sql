-- Database of the care-insurance claims program (SQLite). Run once when the file is new.

-- 事業所
CREATE TABLE Office (
    OfficeNo TEXT PRIMARY KEY,
    OfficeName TEXT NOT NULL,
    OfficeKind TEXT NOT NULL,            -- 1:自社 2:職業紹介 3:他社
    MenuShowType TEXT NOT NULL DEFAULT '1',  -- メニュー表示(1:従来 2-5:新レイアウト)
    SocialWelfareReduction INTEGER NOT NULL DEFAULT 0  -- 社会福祉法人軽減
);

-- 事業所のサービス
CREATE TABLE OfficeService (
    OfficeNo TEXT NOT NULL,
    ServiceKindCode TEXT NOT NULL,
    StartMonth TEXT NOT NULL,
    EndMonth TEXT NOT NULL DEFAULT '999999',
    Syogukaizen TEXT NOT NULL DEFAULT '',   -- 処遇改善加算
    PRIMARY KEY (OfficeNo, ServiceKindCode, StartMonth)
);

-- 事業所のケアマネジャー
CREATE TABLE CareManager (
    OfficeNo TEXT NOT NULL,
    CareManagerNo TEXT NOT NULL,
    CareManagerName TEXT NOT NULL DEFAULT '',
    PRIMARY KEY (OfficeNo, CareManagerNo)
);

-- 事業所サービスのサービス形態(事業所サービスごとに保持する行)
CREATE TABLE OfficeServiceStyle (
    OfficeNo TEXT NOT NULL,
    ServiceKindCode TEXT NOT NULL,
    StartMonth TEXT NOT NULL,
    ServiceStyle TEXT NOT NULL,
    PRIMARY KEY (OfficeNo, ServiceKindCode, StartMonth, ServiceStyle)
);

-- 解除届理由ごとの終了年月
CREATE TABLE KaijoReason (
    KaijoReasonCode TEXT PRIMARY KEY,
    TkyEndYm TEXT NOT NULL
);

-- ログインパスワード(1行。なければパスワード未設定)
CREATE TABLE LoginPassword (
    Id INTEGER PRIMARY KEY CHECK (Id = 1),
    Password TEXT NOT NULL
);

-- 実行済みの MDB 更新(Kaigo_L_Update.xml の Sql の id)
CREATE TABLE ExecutedUpdateSql (
    SqlId TEXT PRIMARY KEY,
    ExecutedDate TEXT NOT NULL
);

-- 試用版(試用版単位数マスタの取込み時に期限を記録。TsdYmd が空なら試用版なし)と台帳・マスタの使用制限
CREATE TABLE TrialLimit (
    Id INTEGER PRIMARY KEY CHECK (Id = 1),
    TsdYmd TEXT NOT NULL DEFAULT '',          -- 試用期間の終了日 yyyyMMdd
    ManageTsdYmd TEXT NOT NULL DEFAULT '',    -- 試用版マスタデータの期限 yyyyMMdd
    TrialInUse INTEGER NOT NULL DEFAULT 0,    -- 1: 試用版単位数マスタを有効にしている
    OfficeLedgerUse TEXT NOT NULL DEFAULT '0',
    MasterUse TEXT NOT NULL DEFAULT '0',
    InsuranceLedgerUse TEXT NOT NULL DEFAULT '0'
);
INSERT INTO TrialLimit (Id) VALUES (1);

-- 単位数マスタ(Kind 1:介護サービス 2:特定診療)。UnitMaster が使用中のもの、
-- UnitMasterHikae は試用版を有効にしている間の正規マスタの控え、TrialUnitMaster は試用版
CREATE TABLE UnitMaster (
    Kind TEXT NOT NULL,
    ServiceCode TEXT NOT NULL,
    StartMonth TEXT NOT NULL,
    Unit INTEGER NOT NULL DEFAULT 0,
    PRIMARY KEY (Kind, ServiceCode, StartMonth)
);
CREATE TABLE UnitMasterHikae (
    Kind TEXT NOT NULL,
    ServiceCode TEXT NOT NULL,
    StartMonth TEXT NOT NULL,
    Unit INTEGER NOT NULL DEFAULT 0,
    PRIMARY KEY (Kind, ServiceCode, StartMonth)
);
CREATE TABLE TrialUnitMaster (
    Kind TEXT NOT NULL,
    ServiceCode TEXT NOT NULL,
    StartMonth TEXT NOT NULL,
    Unit INTEGER NOT NULL DEFAULT 0,
    PRIMARY KEY (Kind, ServiceCode, StartMonth)
);

-- 単位数マスタの取込み(Kind 1:介護給付費単位数表標準マスタ 2:特定診療 9:試用版)。Version は版の年月 yyyyMM
CREATE TABLE UnitMasterImport (
    Kind TEXT PRIMARY KEY,
    Version TEXT NOT NULL
);

-- ケアプラン(取込み分)
CREATE TABLE CarePlan (
    OfficeNo TEXT NOT NULL,
    InsuredNo TEXT NOT NULL,
    TargetMonth TEXT NOT NULL,
    PRIMARY KEY (OfficeNo, InsuredNo, TargetMonth)
);

-- ===== 保険者台帳 =====
-- コード名称(Kubun: ChiikiKubun 地域区分 / InsuranceType 保険者区分 / A042～A047 給与体系区分名 / MenuHyouji メニュー表示)
CREATE TABLE CodeName (
    Kubun TEXT NOT NULL,
    Code TEXT NOT NULL,
    Name TEXT NOT NULL,
    PRIMARY KEY (Kubun, Code)
);
INSERT INTO CodeName (Kubun, Code, Name) VALUES
    ('ChiikiKubun', '01', '1級地'), ('ChiikiKubun', '02', '2級地'), ('ChiikiKubun', '03', '3級地'),
    ('ChiikiKubun', '04', '4級地'), ('ChiikiKubun', '05', '5級地'), ('ChiikiKubun', '06', '6級地'),
    ('ChiikiKubun', '07', '7級地'), ('ChiikiKubun', '08', 'その他'),
    ('InsuranceType', '1', '証記載保険者'), ('InsuranceType', '2', '市町村助成費（社福軽減）の請求先'),
    ('A042', '1', '人件費割合70%'),
    ('A043', '3', '人件費割合45%'),
    ('A044', '1', '人件費割合70%'), ('A044', '2', '人件費割合55%'), ('A044', '3', '人件費割合45%'),
    ('A045', '1', '人件費割合70%'), ('A045', '2', '人件費割合55%'), ('A045', '3', '人件費割合45%'),
    ('A046', '1', '人件費割合70%'), ('A046', '2', '人件費割合55%'), ('A046', '3', '人件費割合45%'), ('A046', '4', '1単位10円'),
    ('A047', '1', '人件費割合70%'), ('A047', '4', '1単位10円'),
    ('MenuHyouji', '1', '従来表示'), ('MenuHyouji', '2', 'サービス表示'), ('MenuHyouji', '3', '居宅表示'),
    ('MenuHyouji', '4', '小規模表示'), ('MenuHyouji', '5', '審査表示');

-- 地域区分ごとの1単位の単価(100分の1円)。給与体系 1:70% 2:55% 3:45% 4:10円
CREATE TABLE AreaUnitPrice (
    DistrictTypeCode TEXT NOT NULL,
    StartMonth TEXT NOT NULL,
    EndMonth TEXT NOT NULL DEFAULT '999999',
    PayrollTypeCode TEXT NOT NULL,
    UnitPrice INTEGER NOT NULL,
    PRIMARY KEY (DistrictTypeCode, StartMonth, PayrollTypeCode)
);
INSERT INTO AreaUnitPrice (DistrictTypeCode, StartMonth, PayrollTypeCode, UnitPrice) VALUES
    ('01','201804','1',1140), ('01','201804','2',1110), ('01','201804','3',1090), ('01','201804','4',1000),
    ('02','201804','1',1112), ('02','201804','2',1088), ('02','201804','3',1072), ('02','201804','4',1000),
    ('03','201804','1',1105), ('03','201804','2',1083), ('03','201804','3',1068), ('03','201804','4',1000),
    ('04','201804','1',1084), ('04','201804','2',1066), ('04','201804','3',1054), ('04','201804','4',1000),
    ('05','201804','1',1070), ('05','201804','2',1055), ('05','201804','3',1045), ('05','201804','4',1000),
    ('06','201804','1',1042), ('06','201804','2',1033), ('06','201804','3',1027), ('06','201804','4',1000),
    ('07','201804','1',1021), ('07','201804','2',1017), ('07','201804','3',1014), ('07','201804','4',1000),
    ('08','201804','1',1000), ('08','201804','2',1000), ('08','201804','3',1000), ('08','201804','4',1000);

-- 料率按分マスタ(地域単価): 給与体系区分(A042～A047)ごとの給与体系と単価
CREATE VIEW AreaPriceMaster AS
    SELECT u.DistrictTypeCode, u.StartMonth, u.EndMonth, c.Kubun AS PayrollTypeKubun,
           u.PayrollTypeCode, c.Name AS PayrollTypeName, u.UnitPrice
    FROM AreaUnitPrice u JOIN CodeName c ON c.Code = u.PayrollTypeCode
    WHERE c.Kubun IN ('A042', 'A043', 'A044', 'A045', 'A046', 'A047');

-- サービス種類(ServiceType 1:要介護のみ 2:要支援のみ 3:種類による。CanSetRate 基準該当サービス費比率を設定できるか)
CREATE TABLE ServiceKindMaster (
    ServiceKindCode TEXT PRIMARY KEY,
    ServiceKindName TEXT NOT NULL,
    ServiceType INTEGER NOT NULL,
    CanSetRate INTEGER NOT NULL DEFAULT 0
);
INSERT INTO ServiceKindMaster VALUES
    ('11','訪問介護',1,1), ('12','訪問入浴介護',1,1), ('13','訪問看護',1,0), ('14','訪問リハビリテーション',1,0),
    ('15','通所介護',1,1), ('16','通所リハビリテーション',1,0), ('17','福祉用具貸与',1,1),
    ('21','短期入所生活介護',1,1), ('22','短期入所療養介護（老健）',1,0), ('23','短期入所療養介護（病院等）',1,0),
    ('24','介護予防短期入所生活介護',2,1), ('25','介護予防短期入所療養介護（老健）',2,0), ('26','介護予防短期入所療養介護（病院等）',2,0),
    ('27','特定施設入居者生活介護（短期利用）',1,0), ('28','地域密着型特定施設入居者生活介護（短期利用）',1,0),
    ('38','認知症対応型共同生活介護（短期利用）',3,0), ('39','介護予防認知症対応型共同生活介護（短期利用）',3,0),
    ('43','居宅介護支援',1,1), ('46','介護予防支援',2,1),
    ('61','介護予防訪問介護',2,0), ('62','介護予防訪問入浴介護',2,1), ('63','介護予防訪問看護',2,0),
    ('64','介護予防訪問リハビリテーション',2,0), ('65','介護予防通所介護',2,0), ('66','介護予防通所リハビリテーション',2,0),
    ('67','介護予防福祉用具貸与',2,1), ('71','夜間対応型訪問介護',3,0), ('72','認知症対応型通所介護',3,0),
    ('73','小規模多機能型居宅介護',1,0), ('74','介護予防認知症対応型通所介護',3,0), ('75','介護予防小規模多機能型居宅介護',2,0),
    ('76','定期巡回・随時対応型訪問介護看護',1,0), ('77','看護小規模多機能型居宅介護',1,0), ('78','地域密着型通所介護',3,0);

-- 区分支給限度基準額(DivisionCode 06 事業対象者 12/13 要支援1/2 21～25 要介護1～5。単位)
CREATE TABLE DivisionPayLimitMaster (
    StartMonth TEXT NOT NULL,
    DivisionCode TEXT NOT NULL,
    Amount INTEGER NOT NULL,
    PRIMARY KEY (StartMonth, DivisionCode)
);
INSERT INTO DivisionPayLimitMaster VALUES
    ('201910','06',5032), ('201910','12',5032), ('201910','13',10531), ('201910','21',16765),
    ('201910','22',19705), ('201910','23',27048), ('201910','24',30938), ('201910','25',36217);

-- 保険者(期間ごと。EndMonth 999999 が最新の期間)。InsuranceType 1:証記載保険者 2:市町村助成費の請求先のみ
CREATE TABLE Insurance (
    InsuranceNo TEXT NOT NULL,
    StartMonth TEXT NOT NULL,
    EndMonth TEXT NOT NULL DEFAULT '999999',
    InsuranceName TEXT NOT NULL,
    InsuranceType TEXT NOT NULL DEFAULT '1',
    DistrictTypeCode TEXT NOT NULL DEFAULT '',
    JigyoAmount INTEGER NOT NULL DEFAULT 0,
    Support1Amount INTEGER NOT NULL DEFAULT 0,
    Support2Amount INTEGER NOT NULL DEFAULT 0,
    Care1Amount INTEGER NOT NULL DEFAULT 0,
    Care2Amount INTEGER NOT NULL DEFAULT 0,
    Care3Amount INTEGER NOT NULL DEFAULT 0,
    Care4Amount INTEGER NOT NULL DEFAULT 0,
    Care5Amount INTEGER NOT NULL DEFAULT 0,
    PRIMARY KEY (InsuranceNo, StartMonth)
);

-- 保険者のサービス種類別の給付制限額と基準該当サービス費比率(%)
CREATE TABLE InsuranceService (
    InsuranceNo TEXT NOT NULL,
    StartMonth TEXT NOT NULL,
    ServiceKindCode TEXT NOT NULL,
    Support1Amount INTEGER NOT NULL DEFAULT 0,
    Support2Amount INTEGER NOT NULL DEFAULT 0,
    Care1Amount INTEGER NOT NULL DEFAULT 0,
    Care2Amount INTEGER NOT NULL DEFAULT 0,
    Care3Amount INTEGER NOT NULL DEFAULT 0,
    Care4Amount INTEGER NOT NULL DEFAULT 0,
    Care5Amount INTEGER NOT NULL DEFAULT 0,
    BaseServiceExpenseRate INTEGER NOT NULL DEFAULT 100,
    PRIMARY KEY (InsuranceNo, StartMonth, ServiceKindCode)
);

-- 保険者の総合事業サービス(A1～AF)ごとの給与体系(地域単価)
CREATE TABLE InsuranceDistrictCost (
    InsuranceNo TEXT NOT NULL,
    StartMonth TEXT NOT NULL,
    EndMonth TEXT NOT NULL DEFAULT '999999',
    ServiceKindCode TEXT NOT NULL,
    PayrollTypeCode TEXT NOT NULL DEFAULT '',
    PRIMARY KEY (InsuranceNo, StartMonth, ServiceKindCode)
);

-- 利用者(ログイン事業所ごと)。InsuranceNo 保険者、AddressInsuranceNo 住所地の保険者、ReductionInsuranceNo 社福軽減の請求先
CREATE TABLE Users (
    OfficeNo TEXT NOT NULL,
    UserNo TEXT NOT NULL,
    UserName TEXT NOT NULL DEFAULT '',
    InsuranceNo TEXT NOT NULL DEFAULT '',
    AddressInsuranceNo TEXT NOT NULL DEFAULT '',
    ReductionInsuranceNo TEXT NOT NULL DEFAULT '',
    PRIMARY KEY (OfficeNo, UserNo)
);
