-- A patient to sign in with (patient number P1001), with two lab bills and a radiology bill.
INSERT INTO patient VALUES ('P1001', 'Mrs.', 'Anita Sharma', 'F', '1980-04-12') ON CONFLICT DO NOTHING;
INSERT INTO procedure_detail VALUES
    ('L01', 'Complete Blood Count', 'L', 'HAEM'),
    ('L02', 'Lipid Profile', 'L', 'BIOC'),
    ('L03', 'Thyroid Profile', 'L', 'BIOC'),
    ('R01', 'X-Ray Chest PA View', 'R', 'XRAY'),
    ('R02', 'Ultrasound Abdomen', 'R', 'USG')
ON CONFLICT DO NOTHING;
INSERT INTO bill_master VALUES ('B24001', 'P1001', '2024-03-05'), ('B24002', 'P1001', '2024-03-20'), ('B24003', 'P1001', '2024-04-02')
ON CONFLICT DO NOTHING;
INSERT INTO bill_child VALUES
    ('B24001', 1, 1, 'L01'), ('B24001', 2, 1, 'L02'), ('B24001', 3, 1, 'L03'),
    ('B24002', 1, 1, 'R01'), ('B24002', 2, 1, 'L01'),
    ('B24003', 1, 1, 'R02')
ON CONFLICT DO NOTHING;
INSERT INTO test_status VALUES
    ('B24001', 1, 'L01', 'Y', 'Y'), ('B24001', 2, 'L02', 'Y', 'N'), ('B24001', 3, 'L03', 'N', 'N'),
    ('B24002', 1, 'R01', 'Y', 'N'), ('B24002', 2, 'L01', 'N', 'N'),
    ('B24003', 1, 'R02', 'Y', 'N')
ON CONFLICT DO NOTHING;
