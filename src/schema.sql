-- The database of the Radiology Result View (SQLite). The start command makes App_Data/emr.db from
-- this file, then adds sample-data.sql.

CREATE TABLE HOSPITAL_SETTINGS (
    ENABLE_PACS_BUTTON INTEGER NOT NULL,
    PACS_LINK          TEXT NOT NULL,
    PACS_LINK_FORMAT   TEXT NOT NULL,
    PACS_USERNAME      TEXT NOT NULL,
    PACS_PASSWORD      TEXT NOT NULL
);

-- The PACS viewer's address points at this machine (the start command's port).
INSERT INTO HOSPITAL_SETTINGS VALUES (1, 'http://127.0.0.1:8080/pacs/viewer?patientid=', 'Format-1', 'pacs', 'pacs');

CREATE TABLE PATIENT (
    PT_NO          TEXT PRIMARY KEY,
    PT_NAME        TEXT NOT NULL,
    PT_GENDER      TEXT NOT NULL,
    PT_NATIONALITY TEXT,
    PTC_HOSADD1    TEXT,
    PTC_MOBILE     TEXT
);

-- The order status codes of the Status list, and the text the grid shows for each.
CREATE TABLE ORDER_STATUS (
    STATUS_CODE TEXT PRIMARY KEY,
    STATUS_DESC TEXT NOT NULL
);

INSERT INTO ORDER_STATUS VALUES
    ('CA', 'Cancelled'), ('CM', 'Completed'), ('DC', 'Discontinued'), ('ER', 'Error,Not Found'), ('HD', 'On Hold'),
    ('RP', 'Replaced'), ('IP', 'In Process, Unspecified'), ('SC', 'In Process, Scheduled'), ('FR', 'Reported');

CREATE TABLE RADIOLOGY_ORDER (
    ORD_NO      TEXT PRIMARY KEY,
    PT_NO       TEXT NOT NULL REFERENCES PATIENT (PT_NO),
    REQ_DATE    DATETIME NOT NULL,
    PD_CODE     TEXT,
    PDC_DESC    TEXT,
    STATUS_CODE TEXT REFERENCES ORDER_STATUS (STATUS_CODE),
    DOC_NAME    TEXT,
    MSG_DATE    DATETIME,
    REQ_STATUS  TEXT,
    VSC_SLNO    INTEGER,
    ADM_DATE    DATETIME,
    IP_NO       TEXT
);
