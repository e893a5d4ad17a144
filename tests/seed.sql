-- Test data: store ST1 has two pending indents in the last two days (tablets, syrups), an older one and a processed
-- one; store ST2 has one. Item I1's last quotation is from supplier S2.
TRUNCATE hospital, app_user, department, medicine_type, supplier, tax, item, indent, indent_item, quotation,
    quotation_item, quotation_link RESTART IDENTITY;
INSERT INTO hospital VALUES ('H1', 2, 3);
INSERT INTO app_user VALUES ('U1', 'Asha');
INSERT INTO department VALUES ('D1', 'Ward 1');
INSERT INTO medicine_type VALUES ('M1', 'Tablets'), ('M2', 'Syrups');
INSERT INTO supplier VALUES ('S1', 'Apex Pharma'), ('S2', 'Bright Meds');
INSERT INTO tax VALUES ('T1', 0, 5, 'Y'), ('T2', 12, 0, 'N');
INSERT INTO item VALUES ('I1', 'Paracetamol 500', 'Paracetamol', 'Acme Labs', 'T1'),
    ('I2', 'Cough Syrup', 'Dextromethorphan', 'Bayside', 'T2');
INSERT INTO indent (in_no, ind_date, st_code, ou_code, us_code, mt_code, inn_orderforday) VALUES
    ('IN001', current_date - 1, 'ST1', 'D1', 'U1', 'M1', 7),
    ('IN002', current_date, 'ST1', 'D1', 'U1', 'M2', 7),
    ('IN003', current_date - 10, 'ST1', 'D1', 'U1', 'M1', 7),
    ('IN004', current_date, 'ST2', 'D1', 'U1', 'M1', 7),
    ('IN005', current_date, 'ST1', 'D1', 'U1', 'M1', 7);
INSERT INTO indent_item (inc_slno, it_code, itn_strip, quantity, free_qty, itn_prate, inn_disper, inn_qoh, inn_phqoh,
    inn_stqoh, itn_remaxlvl, itn_remedlvl, itn_reminlvl, itn_reorderqty, saleqty) VALUES
    (1, 'I1', 10, 100, 10, 2.5, 0, 40, 30, 60, 200, 100, 50, 80, 25),
    (1, 'I2', 1, 20, 0, 40, 10, 5, 4, 8, 30, 20, 10, 15, 6),
    (2, 'I2', 1, 10, 0, 40, 0, 5, 4, 8, 30, 20, 10, 15, 6),
    (3, 'I1', 10, 50, 0, 2.5, 0, 40, 30, 60, 200, 100, 50, 80, 25),
    (4, 'I1', 10, 50, 0, 2.5, 0, 40, 30, 60, 200, 100, 50, 80, 25),
    (5, 'I1', 10, 100, 0, 2.5, 0, 40, 30, 60, 200, 100, 50, 80, 25);
INSERT INTO quotation (quo_date, quo_type, us_code, ho_code, st_code, total_amount) VALUES (now(), 'T', 'U1', 'H1', 'ST1', 250);
INSERT INTO quotation_link (inc_slno, in_no, itn_slno, it_code, qu_no, su_code) VALUES (5, 'IN005', 6, 'I1', 'QU000001', 'S2');
