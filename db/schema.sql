-- The tables that the CRM results page reads (PostgreSQL). Loading it again leaves the data as it is.
CREATE TABLE IF NOT EXISTS patient (
    ptno        varchar(20) PRIMARY KEY,
    salutation  varchar(10) NOT NULL DEFAULT '',
    ptfullname  varchar(100) NOT NULL,
    ptgender    char(1) NOT NULL,           -- 'M' or 'F'
    ptdob       date NOT NULL
);

-- Procedures and tests that can be billed: pdc_reptype 'L' lab, 'R' radiology.
CREATE TABLE IF NOT EXISTS procedure_detail (
    pd_code     varchar(20) PRIMARY KEY,
    pdc_desc    varchar(200) NOT NULL,
    pdc_reptype char(1) NOT NULL,
    pg_code     varchar(20) NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS bill_master (
    bm_no       varchar(20) PRIMARY KEY,
    ptno        varchar(20) NOT NULL REFERENCES patient,
    bmd_date    date NOT NULL
);

CREATE TABLE IF NOT EXISTS bill_child (
    bm_no       varchar(20) NOT NULL REFERENCES bill_master,
    bmc_slno    integer NOT NULL,
    bmc_cnt     integer NOT NULL DEFAULT 1,
    pd_code     varchar(20) NOT NULL REFERENCES procedure_detail,
    PRIMARY KEY (bm_no, bmc_slno)
);

-- A result of a bill item: checked when it is ready, printed once printed.
CREATE TABLE IF NOT EXISTS test_status (
    bm_no         varchar(20) NOT NULL,
    bmc_slno      integer NOT NULL,
    tsc_pdcodesub varchar(20) NOT NULL,
    tsc_checked   char(1) NOT NULL DEFAULT 'N',
    tsc_printed   char(1) NOT NULL DEFAULT 'N',
    PRIMARY KEY (bm_no, bmc_slno, tsc_pdcodesub),
    FOREIGN KEY (bm_no, bmc_slno) REFERENCES bill_child
);
