-- Sample data standing in for registration, billing, the masters and user administration of the hospital
-- system: one bill with a semen analysis test line, and a user who may enter its result. Loads again unchanged.
INSERT INTO hospital VALUES ('H01', 'Nrh City Hospital') ON CONFLICT DO NOTHING;
INSERT INTO doctor VALUES ('D01', 'Dr. Anita Rao') ON CONFLICT DO NOTHING;
INSERT INTO patient VALUES ('P0001', 'Ravi Kumar', 'M', 34, 2, 0) ON CONFLICT DO NOTHING;
INSERT INTO bill VALUES ('B1001', 'OP/2026/1001', 'P0001', 'D01', 'H01', 'O', '2026-12-01 09:30') ON CONFLICT DO NOTHING;
INSERT INTO bill_test (bmc_slno, bmc_cnt, pd_code, tsc_pdcodesub, test_name, lb_code, pdc_testreptype, pg_code, smc_slno, work_num, sample_num)
    VALUES ('B1001', '1', 'CP01', 'SA01', 'Semen Analysis', 'LB01', 'E', 'PG01', 'S5001', 'WL-77', 'SMP-5001') ON CONFLICT DO NOTHING;
INSERT INTO lab_technician VALUES ('LT01', 'Meena Joseph', 'LABUSER'), ('LT02', 'Suresh Nair', NULL) ON CONFLICT DO NOTHING;
INSERT INTO lab_parameter VALUES ('H01', 'LB01', 'Y', 'Y') ON CONFLICT DO NOTHING;
INSERT INTO user_rights VALUES ('H01', 'LABUSER', 'LR', 'ALLOW_LABTECH_CHANGE'), ('H01', 'LABUSER', 'LR', 'PROVI_RESULTMARK_INENTRY'),
    ('H01', 'LABUSER', 'LR', 'ALLOW_TO_VIEW_HIDDEN_RESU') ON CONFLICT DO NOTHING;
