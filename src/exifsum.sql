-- 集計データ（exifsum.dat）のスキーマ。ビルド時、プログラムの横に無ければ sqlite3 で作成する。
-- T_ShootInfo: D_ListView の T_ShootInfo と同じ列。FValue は F値の10倍（F2.8 → 28）。
CREATE TABLE T_ShootInfo (
    SEQ INTEGER PRIMARY KEY AUTOINCREMENT,
    DelFLG TEXT,
    PictureView TEXT,
    PicDir TEXT,
    PicName TEXT,
    ShootDateTime DATETIME,
    ShootTime TEXT,
    Maker TEXT,
    Model TEXT,
    LensInfo TEXT,
    ExposureProgram SMALLINT,
    ExposureProgramDisp TEXT,
    ExposureMode SMALLINT,
    ExposureModeDisp TEXT,
    FocalLength INTEGER,
    FocalLengthDisp TEXT,
    FValue INTEGER,
    FValueDsip TEXT,
    ShutterSpeed DOUBLE,
    ShutterSpeedDisp TEXT,
    ISO INTEGER,
    ISODisp TEXT,
    ExifVersion TEXT,
    Orientetion TEXT,
    ExposureViasValue DOUBLE,
    ExposureViasValueDisp TEXT
);

-- T_Information: 起動時に表示するお知らせ。ReadFlg が 'Y' のものは表示しない。
CREATE TABLE T_Information (
    SEQ INTEGER PRIMARY KEY AUTOINCREMENT,
    Title TEXT,
    InfoDate TEXT,
    URL TEXT,
    Messege TEXT,
    ReadFlg TEXT
);
