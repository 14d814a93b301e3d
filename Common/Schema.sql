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
