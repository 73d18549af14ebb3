-- Schema and seed of the investigation favourites page: doctors, lab procedures and each doctor's favourites.
CREATE DATABASE IF NOT EXISTS emr;
USE emr;
CREATE USER IF NOT EXISTS 'emr'@'localhost' IDENTIFIED BY 'emr';
GRANT ALL ON emr.* TO 'emr'@'localhost';
DROP TABLE IF EXISTS doc_lab_favourite, lab_procedure, doctor;

CREATE TABLE doctor (
    DoCode VARCHAR(10) NOT NULL PRIMARY KEY,
    DocName VARCHAR(100) NOT NULL
);

CREATE TABLE lab_procedure (
    PD_CODE VARCHAR(10) NOT NULL PRIMARY KEY,
    PDC_DESC VARCHAR(200) NOT NULL
);

CREATE TABLE doc_lab_favourite (
    DoCode VARCHAR(10) NOT NULL,
    PD_CODE VARCHAR(10) NOT NULL,
    DLN_ORDER INT NOT NULL DEFAULT 0,
    PRIMARY KEY (DoCode, PD_CODE),
    FOREIGN KEY (DoCode) REFERENCES doctor (DoCode),
    FOREIGN KEY (PD_CODE) REFERENCES lab_procedure (PD_CODE)
);

INSERT INTO doctor VALUES
    ('D001', 'ANITA RAO'), ('D002', 'JOHN MATHEW'), ('D003', 'MEERA NAIR'), ('D004', 'SAMUEL OKAFOR');

INSERT INTO lab_procedure VALUES
    ('L01', 'Complete Blood Count'), ('L02', 'Haemoglobin'), ('L03', 'ESR'), ('L04', 'Blood Sugar Fasting'),
    ('L05', 'Blood Sugar Post Prandial'), ('L06', 'HbA1c'), ('L07', 'Lipid Profile'), ('L08', 'Liver Function Test'),
    ('L09', 'Renal Function Test'), ('L10', 'Serum Creatinine'), ('L11', 'Blood Urea'), ('L12', 'Serum Electrolytes'),
    ('L13', 'Thyroid Profile'), ('L14', 'TSH'), ('L15', 'Urine Routine'), ('L16', 'Urine Culture'),
    ('L17', 'Blood Culture'), ('L18', 'Prothrombin Time'), ('L19', 'Serum Calcium'), ('L20', 'Serum Uric Acid'),
    ('L21', 'C Reactive Protein'), ('L22', 'Vitamin D'), ('L23', 'Vitamin B12'), ('L24', 'Serum Ferritin'),
    ('L25', 'Stool Routine'), ('L26', 'Blood Grouping'), ('L27', 'Dengue NS1 Antigen'), ('L28', 'Malaria Antigen'),
    ('L29', 'Troponin I'), ('L30', 'Serum Amylase');

INSERT INTO doc_lab_favourite VALUES
    ('D001', 'L07', 1), ('D001', 'L01', 2), ('D001', 'L13', 3),
    ('D002', 'L06', 1), ('D002', 'L04', 2),
    ('D004', 'L15', 1);
