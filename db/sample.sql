-- Sample bills: fourteen today (two grid pages), two yesterday.
INSERT INTO salutations (sac_alias) VALUES ('Mr.'), ('Mrs.'), ('Ms.'), ('Dr.');

INSERT INTO patients (pt_no, sa_code, ptc_name, ptc_photo) VALUES
    ('P0001', 1, 'John Mathew', 'P0001.png'),
    ('P0002', 2, 'Mary Joseph', ''),
    ('P0003', 3, 'Anna <Annie> Thomas', ''),
    ('P0004', 4, 'Rahul Nair', '');

INSERT INTO doctors (do_code, doc_name) VALUES ('D01', 'Dr. Susan George'), ('D02', 'Dr. Paul Varghese');

INSERT INTO bills (bm_no, bmd_date, bmc_ipop, bmc_type, pt_no, do_code, bmn_netamt, user_name) VALUES
    ('100001', CURRENT_DATE, 'O', 'C', 'P0001', 'D01', 250.00, 'anita'),
    ('100002', CURRENT_DATE, 'O', 'R', 'P0002', 'D02', 1200.50, 'anita'),
    ('100003', CURRENT_DATE, 'O', 'M', 'P0003', 'D01', 0.00, 'anita'),
    ('100004', CURRENT_DATE, 'I', 'I', 'P0004', 'D02', 15400.00, 'biju'),
    ('100005', CURRENT_DATE, 'O', 'O', 'P0001', 'D01', 480.00, 'biju'),
    ('100006', CURRENT_DATE, 'O', 'C', 'P0002', 'D01', 150.00, 'anita'),
    ('100007', CURRENT_DATE, 'I', 'I', 'P0003', 'D02', 8250.75, 'biju'),
    ('100008', CURRENT_DATE, 'O', 'C', 'P0004', 'D02', 300.00, 'anita'),
    ('100009', CURRENT_DATE, 'O', 'R', 'P0001', 'D01', 2100.00, 'biju'),
    ('100010', CURRENT_DATE, 'O', 'C', 'P0002', 'D02', 75.00, 'anita'),
    ('100011', CURRENT_DATE, 'I', 'C', 'P0003', 'D01', 5600.00, 'biju'),
    ('100012', CURRENT_DATE, 'O', 'O', 'P0004', 'D01', 640.00, 'anita'),
    ('100013', CURRENT_DATE, 'O', 'C', 'P0001', 'D02', 120.00, 'anita'),
    ('100014', CURRENT_DATE, 'O', 'R', 'P0002', 'D01', 990.00, 'biju'),
    ('099998', CURRENT_DATE - 1, 'O', 'C', 'P0003', 'D01', 200.00, 'anita'),
    ('099999', CURRENT_DATE - 1, 'I', 'I', 'P0001', 'D02', 7300.00, 'biju');

UPDATE bills SET bmc_cancelled = true, bmc_cancel_reason = 'Billed twice', bmd_cancel_date = now() WHERE bm_no = '100010';
