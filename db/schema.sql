-- Bill Search: the bills the page finds and cancels, with their patients and doctors.
CREATE TABLE salutations (
    sa_code   serial PRIMARY KEY,
    sac_alias varchar(10) NOT NULL
);

CREATE TABLE patients (
    pt_no     varchar(10) PRIMARY KEY,
    sa_code   integer NOT NULL REFERENCES salutations,
    ptc_name  varchar(100) NOT NULL,
    ptc_photo varchar(100) NOT NULL DEFAULT ''  -- file name in the patient photo folder (web.config)
);

CREATE TABLE doctors (
    do_code  varchar(10) PRIMARY KEY,
    doc_name varchar(100) NOT NULL
);

CREATE TABLE bills (
    bmc_slno          serial PRIMARY KEY,
    bm_no             varchar(6) NOT NULL,
    bmd_date          date NOT NULL,
    bmc_ipop          char(1) NOT NULL,  -- I inpatient, O outpatient
    bmc_type          char(1) NOT NULL,  -- C cash, R credit, M complimentary, I inpatient, O OP-credit
    pt_no             varchar(10) NOT NULL REFERENCES patients,
    do_code           varchar(10) NOT NULL REFERENCES doctors,
    bmn_netamt        numeric(12, 2) NOT NULL,
    user_name         varchar(50) NOT NULL,
    bmc_cancelled     boolean NOT NULL DEFAULT false,
    bmc_cancel_reason varchar(500),
    bmd_cancel_date   timestamp
);
