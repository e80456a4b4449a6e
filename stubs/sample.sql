-- Sample data standing in for the hospital system's modules that register patients, bill tests and print
-- reports (not part of this screen). Loaded by "./run.sh start" after src/App_Data/schema.sql; dates follow today.
INSERT INTO outlet VALUES ('LAB1', 'H01', 'Main Laboratory', 'Y'), ('OP1', 'H01', 'Outpatient Counter', 'N'), ('OP2', 'H01', 'Casualty Counter', 'N');
INSERT INTO labparam VALUES ('H01', 'LAB1', 'N', 'Y', 7);
INSERT INTO users VALUES ('U01', 'Lab User'), ('U02', 'Second User');
INSERT INTO procgroup VALUES ('HEM', 'HAEMATOLOGY', 'LAB'), ('BIO', 'BIOCHEMISTRY', 'LAB'), ('MIC', 'MICROBIOLOGY', 'LAB'), ('RAD', 'RADIOLOGY', 'RAD');
INSERT INTO userprocgroup VALUES ('U01', 'HEM'), ('U01', 'BIO'), ('U01', 'MIC'), ('U01', 'RAD'), ('U02', 'HEM');
INSERT INTO procedure VALUES ('CBC', 'Complete Blood Count', 'HEM'), ('ESR', 'ESR', 'HEM'), ('HB', 'Haemoglobin', 'HEM'),
    ('GLU', 'Blood Glucose', 'BIO'), ('LFT', 'Liver Function Test', 'BIO'), ('RFT', 'Renal Function Test', 'BIO'),
    ('URC', 'Urine Culture', 'MIC'), ('BLC', 'Blood Culture', 'MIC'), ('CXR', 'Chest X-Ray', 'RAD');
INSERT INTO nursstation VALUES ('NS1', 'WARD A', 'H01'), ('NS2', 'INTENSIVE CARE', 'H01');
INSERT INTO patient VALUES ('PT00000001', 'RAVI KUMAR', ''), ('PT00000002', 'ANITA MENON', 'VIP'),
    ('PT00000003', 'JOSEPH THOMAS', 'VVIP'), ('PT00000004', 'FATHIMA BEEVI', ''), ('PT00000005', 'SURESH NAIR', '');
INSERT INTO bill VALUES
    ('S1001', 'B1001', current_date - 3 + time '09:15', 'O', 'PT00000001', NULL, 'OP1', 'H01'),
    ('S1002', 'B1002', current_date - 2 + time '10:40', 'I', 'PT00000002', 'NS1', 'OP1', 'H01'),
    ('S1003', 'B1003', current_date - 2 + time '14:05', 'I', 'PT00000003', 'NS2', 'OP1', 'H01'),
    ('S1004', 'B1004', current_date - 1 + time '08:30', 'O', 'PT00000004', NULL, 'OP1', 'H01'),
    ('S1005', 'B1005', current_date + time '07:50', 'I', 'PT00000005', 'NS1', 'OP1', 'H01'),
    ('S1006', 'B1006', current_date - 1 + time '11:20', 'O', 'PT00000001', NULL, 'OP2', 'H01'),
    ('S1007', 'B1007', current_date - 20 + time '09:00', 'O', 'PT00000004', NULL, 'OP1', 'H01');
INSERT INTO testresult (bmc_slno, bmc_cnt, pd_code, tsc_pdcodesub, tsc_urgent, tsc_sampleno, tsc_worklistno, tsc_serviceno,
        tsc_printed, tsc_deliveredto, tsd_deliverytime, tsc_deliveredby, tsc_transmode, tsc_type) VALUES
    ('S1001', '1', 'CBC', 'CBC', 'N', 'SM101', 'WL01', 'SV101', 'Y', NULL, NULL, NULL, NULL, NULL),
    ('S1001', '2', 'GLU', 'GLU', 'N', 'SM102', 'WL02', 'SV102', 'Y', NULL, NULL, NULL, NULL, NULL),
    ('S1002', '1', 'LFT', 'LFT', 'H', 'SM103', 'WL02', 'SV103', 'Y', NULL, NULL, NULL, NULL, NULL),
    ('S1002', '2', 'RFT', 'RFT', 'N', 'SM104', 'WL02', 'SV104', 'Y', NULL, NULL, NULL, NULL, NULL),
    ('S1003', '1', 'URC', 'URC', 'N', 'SM105', 'WL03', 'SV105', 'Y', NULL, NULL, NULL, NULL, NULL),
    ('S1003', '2', 'ESR', 'ESR', 'H', 'SM106', 'WL01', 'SV106', 'Y', NULL, NULL, NULL, NULL, NULL),
    ('S1003', '3', 'CXR', 'CXR', 'N', '', '', 'SV107', 'Y', NULL, NULL, NULL, NULL, NULL),
    ('S1004', '1', 'HB', 'HB', 'N', 'SM108', 'WL01', 'SV108', 'Y', 'SELF', current_date - 1 + time '16:00', 'U01', 'I', 'LAB'),
    ('S1004', '2', 'BLC', 'BLC', 'N', 'SM109', 'WL03', 'SV109', 'N', NULL, NULL, NULL, NULL, NULL),
    ('S1005', '1', 'CBC', 'CBC', 'H', 'SM110', 'WL01', 'SV110', 'Y', NULL, NULL, NULL, NULL, NULL),
    ('S1005', '2', 'ESR', 'ESR', 'N', 'SM111', 'WL01', 'SV111', 'Y', 'WARD A NURSE', current_date + time '09:30', 'U02', 'I', 'LAB'),
    ('S1006', '1', 'GLU', 'GLU', 'N', 'SM112', 'WL02', 'SV112', 'Y', NULL, NULL, NULL, NULL, NULL),
    ('S1007', '1', 'RFT', 'RFT', 'N', 'SM113', 'WL02', 'SV113', 'Y', NULL, NULL, NULL, NULL, NULL);
