-- STAND-IN data: the masters and stock that other modules of the hospital system keep (hospital settings,
-- stores, users, categories, units, makers, items, batches left by purchases, a closed month). Loaded by
-- start.sh after src/App_Data/schema.sql; loading it again adds nothing.
INSERT INTO PMSHOSPITAL VALUES ('H01', 'City General Hospital', 2, 2) ON CONFLICT DO NOTHING;
INSERT INTO PSTSTORE VALUES
    ('S01', 'Main Pharmacy Store', 'H01', 0),
    ('S02', 'Ward Pharmacy Store', 'H01', 0) ON CONFLICT DO NOTHING;
INSERT INTO PMSUSER VALUES
    ('U01', 'ANITA RAO'),
    ('U02', 'JOSEPH MATHEW'),
    ('U03', 'PRIYA NAIR') ON CONFLICT DO NOTHING;
INSERT INTO PSTCATEGORY VALUES
    ('C01', 'TABLET', 'Y', 'Y'),
    ('C02', 'INJECTION', 'Y', 'Y'),
    ('C03', 'CONSUMABLE', 'Y', 'N') ON CONFLICT DO NOTHING;
INSERT INTO PSTUNIT VALUES
    ('NOS', 'Nos'),
    ('STR', 'Strip'),
    ('VIA', 'Vial') ON CONFLICT DO NOTHING;
INSERT INTO PSTMANUFACTURER VALUES
    ('M01', 'SUNRISE PHARMA'),
    ('M02', 'MEDLINE SURGICALS') ON CONFLICT DO NOTHING;
INSERT INTO PSTITEM VALUES
    ('I001', 'PARACETAMOL 500MG TAB', 'C01', 'STR', 'M01', 'N', 1.20, 2.00, 'N'),
    ('I002', 'AMOXICILLIN 250MG CAP', 'C01', 'STR', 'M01', 'N', 3.50, 5.00, 'N'),
    ('I003', 'CEFTRIAXONE 1G INJ', 'C02', 'VIA', 'M01', 'N', 42.00, 60.00, 'N'),
    ('I004', 'SURGICAL GLOVES 7.5', 'C03', 'NOS', 'M02', 'N', 18.00, 25.00, 'N') ON CONFLICT DO NOTHING;
INSERT INTO PSTITEMBATCH (ST_CODE, IT_CODE, ITC_BATCHNO, ITC_SLNO, ITC_DOCNO, ITC_DOCTYPE, ITD_DOCDT, ITD_EXPDATE, ITC_PURTYPE,
    ITN_PRATE, ITN_MRP, ITC_MRPTYPE, ITN_ORIGINALMRP, ITN_STRIP, ITN_PACK, SU_CODE, TX_CODE, TXN_SALPER, ITN_QTY) VALUES
    ('S01', 'I001', 'PC2401', '1001', 'GRN0001', 'GRN', '2026-10-05', '2028-09-30', 'N', 1.20, 2.00, 'M', 2.00, 10, 100, 'SU01', 'T05', 5, 500),
    ('S01', 'I001', 'PC2405', '1002', 'GRN0004', 'GRN', '2026-11-12', '2029-03-31', 'N', 1.25, 2.00, 'M', 2.00, 10, 100, 'SU01', 'T05', 5, 300),
    ('S01', 'I002', 'AM2310', '1003', 'GRN0001', 'GRN', '2026-10-05', '2027-12-31', 'N', 3.50, 5.00, 'M', 5.00, 10, 50, 'SU01', 'T05', 5, 200),
    ('S01', 'I003', 'CF2402', '1004', 'GRN0002', 'GRN', '2026-10-20', '2027-06-30', 'N', 42.00, 60.00, 'M', 60.00, 1, 10, 'SU02', 'T12', 12, 40),
    ('S01', 'I004', 'GL0001', '1005', 'GRN0003', 'GRN', '2026-11-02', '2030-01-31', 'N', 18.00, 25.00, 'M', 25.00, 1, 50, 'SU02', 'T12', 12, 150),
    ('S02', 'I001', 'PC2401', '2001', 'GRN0101', 'GRN', '2026-10-08', '2028-09-30', 'N', 1.20, 2.00, 'M', 2.00, 10, 100, 'SU01', 'T05', 5, 120),
    ('S02', 'I003', 'CF2402', '2002', 'GRN0102', 'GRN', '2026-10-21', '2027-06-30', 'N', 42.00, 60.00, 'M', 60.00, 1, 10, 'SU02', 'T12', 12, 15)
    ON CONFLICT DO NOTHING;
INSERT INTO PSTMONTHLYPROCESS VALUES ('S01', '2026-11-01', 'S') ON CONFLICT DO NOTHING;
