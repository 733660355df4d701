-- The rows the start needs: business 01, one station/ward with rooms, a doctor and a 한방 doctor, one nurse with every right,
-- and the code rows the combos list. No patients or orders.
USE cs2002;

-- doctor (its saup is the business list: MCombox_Saup reads DISTINCT doctor_saup)
INSERT IGNORE INTO doctor (doctor_saup, doctor_code, doctor_ymd, doctor_myung, doctor_kwamok, doctor_jungji)
VALUES ('01', '01', '20000101', '김의사', '01', ''),
-- a 한방 doctor (kwamok 80 and up): the 한방 side lists the businesses of these
('01', '81', '20000101', '한의사', '80', '');

-- station 01 (bsb_index 1) holding ward 101 (bsb_index 2); rooms 0101-0103 of ward 101 (bscode = ward + room)
INSERT IGNORE INTO bsbase (bsb_index, bsb_station, bsb_ward, bsb_stationname, bsb_wardname) VALUES
('1', '01', '', '1병동', ''),
('2', '01', '101', '1병동', '101병동');
INSERT IGNORE INTO bs (bs_dong, bs_sil, bs_myung) VALUES
('101', '0101', '101호'), ('101', '0102', '102호'), ('101', '0103', '103호');

-- patient group (section 20)
INSERT IGNORE INTO groupbase (gb_section, gb_group, gb_gubun, gb_groupname, gb_index) VALUES ('20', '01', '', '일반', '0');

-- nurse: Bu 11 (ward nursing), Jinchal 00 (every station); user_jungji is the last active day
INSERT IGNORE INTO member (user_id, user_pass, user_name, user_bu, user_sebu, user_part, user_jinchal, user_saup, user_jungji, user_sign)
VALUES ('NURSE', '1234', '간호사', '11', '00', '1', '00', '01', '99991231', '');
INSERT IGNORE INTO userauth (ua_id, ua_pgname, ua_select, ua_insert, ua_delete, ua_print) VALUES
('NURSE', '병동기록지', '1', '1', '1', '1'),
('NURSE', 'Work List', '1', '1', '1', '1'),
('NURSE', '병동별BST결과등록', '1', '1', '1', '1'),
('NURSE', '치매검사결과등록', '1', '1', '1', '1'),
('NURSE', '간호력(정신과)', '1', '1', '1', '1'),
('NURSE', '입퇴원간호기록지', '1', '1', '1', '1'),
('NURSE', '통증', '1', '1', '1', '1'),
('NURSE', '수액바코드출력', '1', '1', '1', '1');

-- kt: 16xx departments, 25xx dose times (4-digit times per slot), 27xx meal times
INSERT IGNORE INTO kt (kt_code, kt_myung) VALUES
('1600', '진료과'), ('1601', '내과'), ('1602', '외과'),
('2500', '투약시간'),
('2531', '073011301730210000000000'), ('2532', '083013001830210000000000'), ('2533', '080012001800210000000000'),
('2541', '0800'), ('2542', '08002000'), ('2543', '080014002000'), ('2544', '0600120018002400'),
('25D1', '0800'), ('25D2', '08002000'), ('25D3', '080014002000'), ('25D4', '0600120018002400'),
('2700', '식사시간'), ('2701', '아침'), ('2702', '점심'), ('2703', '저녁');
INSERT IGNORE INTO hkt SELECT * FROM kt;
-- hkt times stand by slot (the 한방 branch reads them as stored): 2542 is 08:00 in slot 1 and 20:00 in slot 3 (pattern 101000)
REPLACE INTO hkt (kt_code, kt_myung) VALUES ('2542', '080000002000');

-- br: usages ('13' + usage code); br_toyak marks the dose slots, br_username 1 before / 2 after meals / 3 bedtime
INSERT IGNORE INTO br (br_code, br_myung, br_toyak, br_username) VALUES
('1300', '용법', '', ''),
('1301', '1일 3회 매식후 30분', '1110', '2'),
('1302', '1일 2회 아침저녁 식후 30분', '1010', '2'),
('1303', '1일 1회 아침 식후 30분', '1000', '2'),
('1304', '1일 3회 매식전 30분', '1110', '1'),
('1305', '1일 1회 취침전', '0001', '3');
INSERT IGNORE INTO hbr SELECT * FROM br;

-- cc: nursing phrase codes (gubun 07); cc_etc1 1 = problem/treatment, 2 = activity
INSERT IGNORE INTO cc (cc_gubun, cc_code, cc_bunryu, cc_myung, cc_myung2, cc_etc1) VALUES
('07', '0001', '활력징후', 'V/S 측정함', '', '2'),
('07', '0002', '투약', '처방된 약 투약함', '', '2'),
('07', '0003', '관찰', '수면 양상 관찰 필요', '', '1'),
('07', '0004', '관찰', '통증 호소 없음', '', '1');

-- patient states (BaseListR.PStateArr: basedata gubun PSTATE, flag i of patientstate.ps_value)
INSERT IGNORE INTO basedata (bd_gubun, bd_code, bd_code2, bd_myung, bd_dup) VALUES
('PSTATE', '1', '', '외출', 1), ('PSTATE', '2', '', '외박', 2), ('PSTATE', '3', '', '퇴원예정', 3);

-- insurance types (CodeMyungSeek("유형", code)) and order sub-kinds ('12' + hcode + mcode)
INSERT IGNORE INTO basedata (bd_gubun, bd_code, bd_code2, bd_myung, bd_dup) VALUES
('유형', '04', '', '보험', 1), ('유형', '05', '', '의급', 2), ('유형', '06', '', '일반', 3),
('유형', '07', '', '자보', 4), ('유형', '08', '', '산재', 5), ('유형', '09', '', '100%', 6);
INSERT IGNORE INTO kt (kt_code, kt_myung) VALUES ('120310', '내복약'), ('120320', '외용약'), ('120430', '수액');
INSERT IGNORE INTO hkt (kt_code, kt_myung) VALUES ('120310', '내복약'), ('120320', '외용약'), ('120430', '수액');
