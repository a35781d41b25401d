-- Stand-in host data a first start needs: a user, the call categories (code in bl_myung, name in bl_code),
-- the carrier row, two patients with phone numbers, their insurance rows and one guardian.

INSERT INTO users (user_id, user_name) VALUES ('admin', '관리자');

INSERT INTO baselist (bl_gubun, bl_code, bl_myung) VALUES
  ('통화매니저구분', '예약', '1'),
  ('통화매니저구분', '문의', '2'),
  ('통화매니저구분', '기타', '3'),
  ('통화매니저통신사', 'LG', '');

INSERT INTO wj (wj_chart, wj_suname, wj_birthday, wj_black, wj_tel, wj_hptel, wj_chamgo, wj_memo, wj_jumin, wj_enctype, wj_jinchal) VALUES
  ('00000001', '홍길동', '19800101', '', '02-555-0101', '010-1234-5678', '페니실린 알레르기', '오전 진료 선호', '800101-1000000', '', '01'),
  ('00000002', '김영희', '19920315', '', '031-777-0202', '010-2222-3333', '', '', '920315-2000000', '', '01');

INSERT INTO bh (bh_wjauto, bh_yuhyung)
  SELECT wj_auto, '11' FROM wj WHERE wj_chart IN ('00000001', '00000002');

INSERT INTO bohojalist (bo_chart, bo_name, bo_kwange, bo_tel, bo_etc1) VALUES
  ('00000002', '김철수', '부', '010-9876-5432', '');
