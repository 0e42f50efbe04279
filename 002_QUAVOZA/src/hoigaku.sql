CREATE TABLE doctor (
    code TEXT(3) NOT NULL,
    surname TEXT(50),
    name TEXT(50),
    CONSTRAINT pk_doctor PRIMARY KEY (code)
);
CREATE TABLE corpse_diagnosis (
    appraisal_no1 TEXT(20) NOT NULL,
    appraisal_no2 TEXT(50),
    seq TEXT(4) NOT NULL,
    temporary_flg TEXT(1),
    print_flg TEXT(1),
    send_flg TEXT(1),
    save_date TEXT(14),
    input_data LONGTEXT,
    odm_data LONGTEXT,
    diagnosis_date TEXT(8),
    doctor_code TEXT(3),
    odm_send_number TEXT(20),
    CONSTRAINT pk_corpse_diagnosis PRIMARY KEY (appraisal_no1, seq)
);
CREATE TABLE common (
    bunrui TEXT(3) NOT NULL,
    code TEXT(20) NOT NULL,
    name TEXT(255),
    CONSTRAINT pk_common PRIMARY KEY (bunrui, code)
);
CREATE TABLE nmain300 (
    kubun TEXT(1),
    kanrino TEXT(8) NOT NULL,
    hyoki TEXT(255),
    hyoki_kn TEXT(255),
    saitaku TEXT(1),
    kokancd TEXT(4),
    icd10 TEXT(5),
    icd10bunrui TEXT(5),
    icd10kakudo TEXT(5),
    icdfukusu TEXT(1),
    resedencd TEXT(4),
    syoryaku TEXT(1),
    siyobunya TEXT(2),
    rireki TEXT(1),
    kousinymd TEXT(8),
    ikokanri TEXT(8),
    tandokukinsi TEXT(1),
    hokengai TEXT(1),
    CONSTRAINT pk_nmain300 PRIMARY KEY (kanrino)
);
INSERT INTO common VALUES ('010', 'V01-V99', '交通事故');
INSERT INTO common VALUES ('010', 'W00-X59', '不慮の損傷のその他の外因');
INSERT INTO common VALUES ('010', 'X60-X84', '故意の自傷及び自殺');
INSERT INTO common VALUES ('010', 'X85-Y09', '加害にもとづく傷害及び死亡');
INSERT INTO common VALUES ('010', 'R95-R99', '診断名不明確及び原因不明の死亡');
INSERT INTO common VALUES ('011', 'V03', '自動車、ピックアップトラック又はバンとの衝突により受傷した歩行者');
INSERT INTO common VALUES ('011', 'W01', 'スリップ、つまづき及びよろめきによる同一平面上での転倒');
INSERT INTO common VALUES ('011', 'W13', '建物又は建造物からの転落');
INSERT INTO common VALUES ('011', 'W65', '浴槽内での溺死及び溺水');
INSERT INTO common VALUES ('011', 'X47', 'その他のガス及び蒸気による不慮の中毒及び曝露');
INSERT INTO common VALUES ('011', 'X70', '縊首、絞首及び窒息による故意の自傷及び自殺');
INSERT INTO common VALUES ('011', 'X99', '鋭利な物体による加害');
INSERT INTO common VALUES ('011', 'R96', 'その他の突然死、原因不明');
INSERT INTO common VALUES ('011', 'R99', 'その他の診断名不明確及び原因不明の死亡');
INSERT INTO common VALUES ('020', '0', '家（庭）');
INSERT INTO common VALUES ('020', '1', '居住施設');
INSERT INTO common VALUES ('020', '2', '学校、施設及び公共の地域');
INSERT INTO common VALUES ('020', '3', 'スポーツ施設及び競技施設');
INSERT INTO common VALUES ('020', '4', '街路及びハイウェイ');
INSERT INTO common VALUES ('020', '5', '商業及びサービス施設');
INSERT INTO common VALUES ('020', '6', '工業用地域及び建築現場');
INSERT INTO common VALUES ('020', '7', '農場');
INSERT INTO common VALUES ('020', '8', 'その他の明示された場所');
INSERT INTO common VALUES ('020', '9', '詳細不明の場所');
INSERT INTO common VALUES ('030', '0', 'スポーツ活動中');
INSERT INTO common VALUES ('030', '1', '余暇活動中');
INSERT INTO common VALUES ('030', '2', '収入のための仕事中');
INSERT INTO common VALUES ('030', '3', 'その他の型の仕事中');
INSERT INTO common VALUES ('030', '4', '休息、睡眠、食事又はその他の生命維持に必要な活動中');
INSERT INTO common VALUES ('030', '8', 'その他の明示された活動に従事中');
INSERT INTO common VALUES ('030', '9', '詳細不明の活動に従事中');
INSERT INTO nmain300 VALUES ('0', '20054001', '急性心筋梗塞', 'ｷｭｳｾｲｼﾝｷﾝｺｳｿｸ', '1', 'AB01', 'I219', 'I21', '', '0', '4101', '0', '00', '0', '20230601', '', '0', '0');
INSERT INTO nmain300 VALUES ('0', '20054002', '虚血性心疾患', 'ｷｮｹﾂｾｲｼﾝｼｯｶﾝ', '1', 'AB02', 'I259', 'I25', '', '0', '4149', '0', '00', '0', '20230601', '', '0', '0');
INSERT INTO nmain300 VALUES ('0', '20054003', '脳出血', 'ﾉｳｼｭｯｹﾂ', '1', 'AB03', 'I619', 'I61', '', '0', '4319', '0', '00', '0', '20230601', '', '0', '0');
INSERT INTO nmain300 VALUES ('0', '20054004', 'くも膜下出血', 'ｸﾓﾏｸｶｼｭｯｹﾂ', '1', 'AB04', 'I609', 'I60', '', '0', '4309', '0', '00', '0', '20230601', '', '0', '0');
INSERT INTO nmain300 VALUES ('0', '20054005', '肺炎', 'ﾊｲｴﾝ', '1', 'AB05', 'J189', 'J18', '', '0', '4869', '0', '00', '0', '20230601', '', '0', '0');
INSERT INTO nmain300 VALUES ('0', '20054006', '急性アルコール中毒', 'ｷｭｳｾｲｱﾙｺｰﾙﾁｭｳﾄﾞｸ', '1', 'AB06', 'F100', 'F10', '', '0', '3050', '0', '00', '0', '20230601', '', '0', '0');
INSERT INTO nmain300 VALUES ('0', '20054007', '溺死', 'ﾃﾞｷｼ', '1', 'AB07', 'T751', 'T75', '', '0', '9942', '0', '00', '0', '20230601', '', '0', '0');
INSERT INTO nmain300 VALUES ('0', '20054008', '窒息', 'ﾁｯｿｸ', '1', 'AB08', 'T71', 'T71', '', '0', '9947', '0', '00', '0', '20230601', '', '0', '0');
INSERT INTO nmain300 VALUES ('0', '20054009', '低体温症', 'ﾃｲﾀｲｵﾝｼｮｳ', '1', 'AB09', 'T68', 'T68', '', '0', '9916', '0', '00', '0', '20230601', '', '0', '0');
INSERT INTO nmain300 VALUES ('0', '20054010', '頭部外傷', 'ﾄｳﾌﾞｶﾞｲｼｮｳ', '1', 'AB10', 'S099', 'S09', '', '0', '9599', '0', '00', '0', '20230601', '', '0', '0');
