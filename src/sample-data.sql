-- Sample patients and radiology orders, so that the page has something to show.
INSERT INTO PATIENT VALUES
    ('0000000101', 'Ahmed Ali', 'Male', 'Saudi', 'King Fahd Road, Riyadh', '0501234567'),
    ('0000000102', 'Mary O''Brien', 'Female', 'Irish', 'Olaya Street, Riyadh', '0559876543'),
    ('0000000103', 'Fatima Hassan', 'Female', 'Egyptian', 'Tahlia Street, Jeddah', '0541112233'),
    ('0000000104', 'Khalid Omar', 'Male', 'Jordanian', 'Prince Sultan Road, Jeddah', '0567778899');

INSERT INTO RADIOLOGY_ORDER VALUES
    ('RAD-1001', '0000000101', '2026-11-02 09:15:00', 'XR01', 'X-Ray Chest PA', 'FR', 'Dr. Sara Nasser', '2026-11-02 11:00:00', 'F', 1, NULL, NULL),
    ('RAD-1002', '0000000101', '2026-12-01 14:40:00', 'CT02', 'CT Brain Without Contrast', 'SC', 'Dr. Omar Yousef', NULL, 'S', 2, '2026-11-30 08:00:00', 'IP-2001'),
    ('RAD-1003', '0000000102', '2026-12-05 10:05:00', 'US03', 'Ultrasound Abdomen', 'CM', 'Dr. Sara Nasser', '2026-12-05 12:30:00', 'C', 1, NULL, NULL),
    ('RAD-1004', '0000000103', '2026-12-07 16:20:00', 'MR04', 'MRI Knee Right', 'HD', 'Dr. Layla Karim', NULL, 'H', 1, NULL, NULL);

-- 150 orders of one patient, for paging through the results (100 a page).
WITH RECURSIVE N(I) AS (SELECT 1 UNION ALL SELECT I + 1 FROM N WHERE I < 150)
INSERT INTO RADIOLOGY_ORDER
SELECT printf('RAD-2%03d', I), '0000000104', datetime('2026-01-01 08:00:00', '+' || I || ' days'), 'XR05', 'X-Ray Hand',
       'FR', 'Dr. Hani Saleh', NULL, 'F', I, NULL, NULL
FROM N;
