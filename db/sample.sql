-- Sample data for the start command: one hospital (HoCode 1) with two outlets, each with its
-- bill counter, two OP and two IP counters, and the patient types and item categories the lists
-- need. Sign in with HoCode 1, OutletCode 1 or 2, and a CounterCode from 1 to 4.
INSERT INTO pattype (pt_code, ptc_desc) VALUES ('1', 'General'), ('2', 'Staff'), ('3', 'Insurance');
INSERT INTO hospital (ho_code, hoc_desc, hoc_nonptdefault_ptcode, hoc_hmsweblinkpath, hoc_cinnumber, hoc_autopackagebillapproval)
    VALUES ('1', 'City Hospital', '1', 'http://127.0.0.1/hms', 'U85110', 'Y');
INSERT INTO outlet (ou_code, ouc_desc, ho_code) VALUES ('1', 'Laboratory', '1'), ('2', 'Radiology', '1');
INSERT INTO multihospital (mh_code, mhc_printlonglogo, laboutlet, radoutlet, mhc_retassamebilltype, mhc_blpartialpay, mhc_billingprocroom)
    VALUES ('1', 'Y', '1', '2', 'N', 'Y', 'N');
INSERT INTO itemcategory (mc_code, mcc_desc) VALUES ('1', 'LAB'), ('2', 'RAD');
INSERT INTO billcounter (bc_code, ou_code, mc_code, bcc_desc, bcc_alias, bcc_add1, bcc_add2, bcc_billform, bcn_for, bcn_back,
        bcn_advform, bcc_cashtype, bcc_credittype, bcn_cash, bcn_refcash, bcd_stockdate, bcn_netdecround, bcn_creditdecround)
    VALUES ('1', '1', '1', 'LAB BILLING', 'LAB', 'GROUND FLOOR', 'MAIN BLOCK', '97', 2, 1, 1, 'Y', 'Y', 1001, 5001, '2026-04-01', 2, 1),
           ('2', '2', '2', 'RADIOLOGY BILLING', 'RAD', 'FIRST FLOOR', 'MAIN BLOCK', '1', 0, 0, 100, 'Y', 'N', 2001, 6001, NULL, 0, 0);
INSERT INTO counter (cn_code, cnc_desc, cnc_type, bcc_partialpay_opcounter, bcc_partialpay_ipcounter)
    VALUES ('1', 'OP Counter 1', 'O', '1', '3'), ('2', 'OP Counter 2', 'O', '2', '4'),
           ('3', 'IP Counter 1', 'I', '1', '3'), ('4', 'IP Counter 2', 'I', '2', '4');
