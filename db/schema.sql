-- The billing counter settings: patient types, hospitals and their multi-hospital settings,
-- outlets, item categories, bill counters (one parameter row each) and the OP/IP counters.
-- Codes are text; "Y"/"N" flags are one letter; list columns default to a value the page's
-- lists hold.
CREATE TABLE pattype (
    pt_code varchar PRIMARY KEY,
    ptc_desc varchar NOT NULL
);
CREATE TABLE hospital (
    ho_code varchar PRIMARY KEY,
    hoc_desc varchar NOT NULL,
    hoc_nonptdefault_ptcode varchar,
    hoc_hmsweblinkpath varchar,
    hoc_cinnumber varchar,
    hoc_autopackagebillapproval varchar NOT NULL DEFAULT 'N'
);
-- One row per hospital: mh_code is the hospital's ho_code; laboutlet and radoutlet are outlet codes.
CREATE TABLE multihospital (
    mh_code varchar PRIMARY KEY REFERENCES hospital,
    mhc_printlonglogo varchar NOT NULL DEFAULT 'N',
    laboutlet varchar,
    radoutlet varchar,
    mhc_retassamebilltype varchar NOT NULL DEFAULT 'N',
    mhc_blpartialpay varchar NOT NULL DEFAULT 'N',
    mhc_billingprocroom varchar NOT NULL DEFAULT 'N'
);
CREATE TABLE outlet (
    ou_code varchar PRIMARY KEY,
    ouc_desc varchar NOT NULL,
    ho_code varchar NOT NULL REFERENCES hospital
);
CREATE TABLE itemcategory (
    mc_code varchar PRIMARY KEY,
    mcc_desc varchar NOT NULL
);
-- The parameter rows: one bill counter per outlet.
CREATE TABLE billcounter (
    bc_code varchar PRIMARY KEY,
    ou_code varchar NOT NULL REFERENCES outlet,
    mc_code varchar,
    bcc_desc varchar NOT NULL,
    bcc_alias varchar,
    bcc_add1 varchar,
    bcc_add2 varchar,
    bcc_add3 varchar,
    bcc_add4 varchar,
    bcc_billform varchar NOT NULL DEFAULT '1',
    bcn_for integer NOT NULL DEFAULT 0,
    bcn_back integer NOT NULL DEFAULT 0,
    bcn_advform integer NOT NULL DEFAULT 1,
    bcn_advfor integer NOT NULL DEFAULT 0,
    bcn_advbak integer NOT NULL DEFAULT 0,
    bcn_preprint varchar NOT NULL DEFAULT 'N',
    bcc_colorprint varchar NOT NULL DEFAULT 'N',
    bcc_status varchar NOT NULL DEFAULT 'Y',
    bcc_refundrequest_req varchar NOT NULL DEFAULT 'N',
    bcc_samepttypebill varchar NOT NULL DEFAULT 'N',
    blc_billno varchar NOT NULL DEFAULT 'N',
    bcc_sep_cashcollection varchar NOT NULL DEFAULT 'N',
    bcc_cashtype varchar NOT NULL DEFAULT 'N',
    bcc_opcredittype varchar NOT NULL DEFAULT 'N',
    bcc_credittype varchar NOT NULL DEFAULT 'N',
    bcc_ipcredittype varchar NOT NULL DEFAULT 'N',
    bcc_complitype varchar NOT NULL DEFAULT 'N',
    bcc_bilsep varchar NOT NULL DEFAULT 'I',
    bcn_cash integer NOT NULL DEFAULT 0,
    bcn_refcash integer NOT NULL DEFAULT 0,
    bcn_credit integer NOT NULL DEFAULT 0,
    bcn_refcredit integer NOT NULL DEFAULT 0,
    bcn_compli integer NOT NULL DEFAULT 0,
    bcn_refcompli integer NOT NULL DEFAULT 0,
    bcn_inpat integer NOT NULL DEFAULT 0,
    bcn_refinpat integer NOT NULL DEFAULT 0,
    bcd_stockdate date,
    bcc_iprate varchar NOT NULL DEFAULT 'N',
    bcn_netdecround integer NOT NULL DEFAULT 0,
    bcn_creditdecround integer NOT NULL DEFAULT 0,
    bcc_inpat_defpaymode varchar NOT NULL DEFAULT 'C',
    bcc_nameedit varchar NOT NULL DEFAULT 'N',
    bcc_diableallratefield varchar NOT NULL DEFAULT 'N',
    bcn_item_catg_selection varchar NOT NULL DEFAULT 'N',
    outletwise_items varchar NOT NULL DEFAULT 'N',
    scheme_itemsonly varchar NOT NULL DEFAULT 'N',
    scheme_procedurename varchar NOT NULL DEFAULT 'N',
    bcc_acceptauthority varchar NOT NULL DEFAULT 'N',
    bcc_acceptcategory varchar NOT NULL DEFAULT 'N',
    bcc_reqselection varchar NOT NULL DEFAULT 'N',
    bcc_outletwiseadvsettlement varchar NOT NULL DEFAULT 'N',
    bcc_aliasentryinbilling varchar NOT NULL DEFAULT 'N',
    bcc_ptnomust varchar NOT NULL DEFAULT 'N',
    bcc_validinsurance_check varchar NOT NULL DEFAULT 'N',
    bcc_tokengen_bill varchar NOT NULL DEFAULT 'N',
    bcc_blrefundblckresultentry varchar NOT NULL DEFAULT 'N',
    bcc_modifyrate_billing varchar NOT NULL DEFAULT 'N',
    bcc_blockcreditnonregpat varchar NOT NULL DEFAULT 'N'
);
-- cnc_type: O out-patient, I in-patient.
CREATE TABLE counter (
    cn_code varchar PRIMARY KEY,
    cnc_desc varchar NOT NULL,
    cnc_type varchar NOT NULL,
    bcc_partialpay_opcounter varchar,
    bcc_partialpay_ipcounter varchar
);
