-- Sample registry rows for runs, standing for the larger program's patient and doctor registry.
-- In-patients IP1001 (boy, P1001) and IP1002 (girl, P1002); P1003 is an out-patient seen on visit V5001.
INSERT INTO INPATIENT (IP_NO, PT_NO, SEX, DOB) VALUES
    ('IP1001', 'P1001', 'M', DATE '2024-03-10'),
    ('IP1002', 'P1002', 'F', DATE '2021-09-25')
ON CONFLICT DO NOTHING;

INSERT INTO DOCTOR (DO_CODE, DO_NAME, US_CODE, DEPT_CODE) VALUES
    ('D001', 'Dr. Asha Menon', 'U1', 'PAED')
ON CONFLICT DO NOTHING;
