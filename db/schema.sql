-- Tables read by IPAdmissionBLL: GetOuCode (outlet) and GetIPList (the others).
CREATE TABLE outlet (
    ou_code varchar(20) PRIMARY KEY,
    ho_code varchar(20) NOT NULL UNIQUE
);

CREATE TABLE patient (
    pt_no        varchar(20) PRIMARY KEY,
    ptc_ptname   varchar(100) NOT NULL,
    ptn_yearage  integer,
    ptn_monthage integer,
    ptn_dayage   integer,
    ptc_sex      varchar(1)
);

CREATE TABLE doctor (
    do_code  varchar(20) PRIMARY KEY,
    doc_name varchar(100) NOT NULL
);

CREATE TABLE room (
    rsc_code varchar(20) PRIMARY KEY,
    rsc_desc varchar(100) NOT NULL
);

CREATE TABLE bed (
    bdc_no   varchar(20) PRIMARY KEY,
    rsc_code varchar(20) NOT NULL REFERENCES room
);

CREATE TABLE ipadmission (
    ip_no    varchar(20) PRIMARY KEY,
    pt_no    varchar(20) NOT NULL REFERENCES patient,
    ipd_date date NOT NULL,
    do_code  varchar(20) NOT NULL REFERENCES doctor,
    bdc_no   varchar(20) NOT NULL REFERENCES bed
);
