-- Result Delivery: the tables that LabResultBLL reads and writes (PostgreSQL).
-- Columns: table prefix, then C text, D date, N number, then the name; codes carry no letter.
CREATE TABLE outlet (ot_code text PRIMARY KEY, ho_code text NOT NULL, otc_name text NOT NULL, otc_lab text NOT NULL DEFAULT 'N');
CREATE TABLE labparam (ho_code text, ot_code text, lpc_groupwiseview text NOT NULL DEFAULT 'N',
    lpc_srvcenosearch text NOT NULL DEFAULT 'Y', lpn_backdays integer NOT NULL DEFAULT 0, PRIMARY KEY (ho_code, ot_code));
CREATE TABLE users (us_code text PRIMARY KEY, usc_name text NOT NULL);
CREATE TABLE procgroup (pg_code text PRIMARY KEY, pgc_desc text NOT NULL, pgc_module text NOT NULL);
CREATE TABLE userprocgroup (us_code text REFERENCES users, pg_code text REFERENCES procgroup, PRIMARY KEY (us_code, pg_code));
CREATE TABLE procedure (pd_code text PRIMARY KEY, pdc_desc text NOT NULL, pg_code text NOT NULL REFERENCES procgroup);
CREATE TABLE nursstation (ns_code text PRIMARY KEY, nsc_desc text NOT NULL, ho_code text NOT NULL);
-- ptc_type: '' plain, 'VIP' or 'VVIP'
CREATE TABLE patient (pt_no text PRIMARY KEY, ptc_name text NOT NULL, ptc_type text NOT NULL DEFAULT '');
-- bmc_ipop: 'I' in-patient (from a nursing station) or 'O' out-patient
CREATE TABLE bill (bmc_slno text PRIMARY KEY, bm_no text NOT NULL, bmd_date timestamp NOT NULL, bmc_ipop text NOT NULL,
    pt_no text NOT NULL REFERENCES patient, ns_code text REFERENCES nursstation, ot_code text NOT NULL, ho_code text NOT NULL);
-- One lab result a bill line's test (sub test); tsc_urgent 'H' for high priority; delivered once tsd_deliverytime is set.
CREATE TABLE testresult (bmc_slno text REFERENCES bill, bmc_cnt text, pd_code text REFERENCES procedure,
    tsc_pdcodesub text NOT NULL DEFAULT '', tsc_urgent text NOT NULL DEFAULT 'N', tsc_sampleno text NOT NULL DEFAULT '',
    tsc_worklistno text NOT NULL DEFAULT '', tsc_serviceno text NOT NULL DEFAULT '', tsc_printed text NOT NULL DEFAULT 'N',
    tsc_deliveredto text, tsd_deliverytime timestamp, tsc_deliveredby text REFERENCES users, tsc_transmode text, tsc_type text,
    PRIMARY KEY (bmc_slno, bmc_cnt, pd_code, tsc_pdcodesub));
