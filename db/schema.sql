-- Tables that the semen analysis result screen reads and writes.
CREATE TABLE IF NOT EXISTS hospital (
    hospital_code varchar(10) PRIMARY KEY,
    hospital_name varchar(100) NOT NULL
);

CREATE TABLE IF NOT EXISTS doctor (
    doctor_code varchar(10) PRIMARY KEY,
    doctor_name varchar(100) NOT NULL
);

CREATE TABLE IF NOT EXISTS patient (
    patient_no varchar(20) PRIMARY KEY,
    patient_name varchar(100) NOT NULL,
    sex_code varchar(1) NOT NULL,
    ptn_yearage integer,
    ptn_monthage integer,
    ptn_dayage integer
);

CREATE TABLE IF NOT EXISTS bill (
    bmc_slno varchar(20) PRIMARY KEY,
    bm_no varchar(20) NOT NULL,
    patient_no varchar(20) NOT NULL REFERENCES patient,
    doctor_code varchar(10) REFERENCES doctor,
    hospital_code varchar(10) NOT NULL REFERENCES hospital,
    bmc_ipop varchar(1),                          -- I inpatient, O outpatient
    billed_dt timestamp NOT NULL
);

-- A test line of a bill, and the state of its result.
CREATE TABLE IF NOT EXISTS bill_test (
    bmc_slno varchar(20) NOT NULL REFERENCES bill,
    bmc_cnt varchar(10) NOT NULL,
    pd_code varchar(20) NOT NULL,                 -- test group
    tsc_pdcodesub varchar(20) NOT NULL,           -- test
    test_name varchar(100) NOT NULL,
    lb_code varchar(10) NOT NULL,                 -- lab
    pdc_testreptype varchar(1) NOT NULL,          -- report type, E semen analysis
    pg_code varchar(20),
    smc_slno varchar(20),                         -- sample collection
    work_num varchar(20),
    sample_num varchar(20),
    tsc_entry varchar(1) NOT NULL DEFAULT 'N',    -- Y result entered
    tsc_resultstatus varchar(1),                  -- E entered, P provisional
    tsc_resulthide varchar(1) NOT NULL DEFAULT 'N',
    tsc_printed varchar(1) NOT NULL DEFAULT 'N',  -- B blocked
    tsc_verified varchar(1) NOT NULL DEFAULT 'N',
    tsc_labtech varchar(10),
    tsc_entryuser varchar(20),
    tsc_entrydt timestamp,
    PRIMARY KEY (bmc_slno, bmc_cnt, tsc_pdcodesub)
);

CREATE TABLE IF NOT EXISTS semen_analysis (
    smn_slno serial PRIMARY KEY,
    bmc_slno varchar(20) NOT NULL,
    bmc_cnt varchar(10) NOT NULL,
    pd_code varchar(20) NOT NULL,
    pd_codesub varchar(20) NOT NULL,
    multi_hospital_code varchar(10),
    ou_code varchar(10),
    user_code varchar(20),
    entry_date timestamp,
    entry_done varchar(10),
    prov_diag text,
    smn_collctdt timestamp,
    smn_examndt timestamp,
    colour text,
    odour text,
    liquification text,
    volume text,
    viscosity text,
    reaction text,
    act_motle_first numeric,
    act_motle_second numeric,
    mod_motle_first numeric,
    mod_motle_second numeric,
    slug_motle_first numeric,
    slug_motle_second numeric,
    non_motle_first numeric,
    non_motle_second numeric,
    normal_forms text,
    normfrom_range text,
    abnormal_forms text,
    abnormfrom_range text,
    giant_head text,
    double_head text,
    micro_head text,
    long_neck text,
    long_bifid_tail text,
    pus_cells text,
    puc_cells_unit text,
    puc_cells_normal text,
    rbcs text,
    rbcs_unit text,
    rbcs_normal text,
    parasites text,
    parasites_unit text,
    parasites_normal text,
    epith_cells text,
    epith_cells_unit text,
    epith_cells_normal text,
    immature_cells text,
    approx_sperm text,
    aprx_sperm_unit text,
    aprx_sperm_normal text,
    abs_sperm_count text,
    abs_sperm_unit text,
    abs_sperm_normal text,
    fruct_estimation text,
    fruct_estimation_normal text,
    smn_comments text,
    clinic_details text,
    sac_oval text,
    sac_ovalrange text,
    sac_round text,
    sac_roundrange text,
    sac_double text,
    sac_tapering text,
    sac_rudimentary text,
    sac_spermaug text,
    sac_spermaugnormal text,
    FOREIGN KEY (bmc_slno, bmc_cnt, pd_codesub) REFERENCES bill_test
);

CREATE TABLE IF NOT EXISTS lab_technician (
    lt_code varchar(10) PRIMARY KEY,
    ltc_desc varchar(100) NOT NULL,
    user_code varchar(20)                         -- the user who is this technician
);

CREATE TABLE IF NOT EXISTS lab_parameter (
    ho_code varchar(10) NOT NULL,
    lb_code varchar(10) NOT NULL,
    worklist_required varchar(1) NOT NULL,        -- Y/N
    sc_required varchar(1) NOT NULL,              -- Y/N sample number
    PRIMARY KEY (ho_code, lb_code)
);

-- A user's rights by module, e.g. LR lab results.
CREATE TABLE IF NOT EXISTS user_rights (
    ho_code varchar(10) NOT NULL,
    user_code varchar(20) NOT NULL,
    module_code varchar(10) NOT NULL,
    cmenu_uniqueid varchar(40) NOT NULL,
    PRIMARY KEY (ho_code, user_code, module_code, cmenu_uniqueid)
);
