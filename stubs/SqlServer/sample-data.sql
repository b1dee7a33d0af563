-- Made-up sample rows for tries and tests, loaded after src/App_Data/XCA_DB.sql.

INSERT INTO xca_status_codes (COStatus, COStatusDescription) VALUES
    ('A', 'Assigned'), ('S', 'Available'), ('I', 'In Service'), ('R', 'Reserved');

INSERT INTO xca_Entity VALUES
    (1, 'Numbering Administrator', 'Pat Admin', '1 Registry Road', 'Ottawa', 'ON', 'K1A 0A1', 'admin@example.org', '613-555-0101', '613-555-0100', '100'),
    (2, 'Northwind Telecom', 'Dana North', '22 Harbour Street', 'Halifax', 'NS', 'B3H 1A1', 'dana@northwind.example', '902-555-0201', '902-555-0200', '22'),
    (3, 'Bluewater Networks', 'Lee Blue', '3 Lake Avenue', 'Kingston', 'ON', 'K7L 2B2', 'lee@bluewater.example', '613-555-0301', '613-555-0300', ''),
    (4, 'Maple Mobile', 'Kim Maple', '4 Maple Drive', 'Victoria', 'BC', 'V8W 3C3', 'kim@maple.example', '250-555-0401', '250-555-0400', '4');

INSERT INTO xca_Entity_OCN_Web (OCN, Company) VALUES
    ('1234', 'Northwind Telecom Inc.'), ('5678', 'Bluewater Networks Ltd.'), ('9012', 'Maple Mobile Corp.');

INSERT INTO xca_User VALUES
    (1, 'jsmith', 2, 'Jo Smith', '22 Harbour Street', 'Halifax', 'NS', 'B3H 1A1', 'jo@northwind.example', '902-555-0211', '902-555-0210', '210'),
    (2, 'mtremblay', 3, 'Max Tremblay', '3 Lake Avenue', 'Kingston', 'ON', 'K7L 2B2', 'max@bluewater.example', '613-555-0311', '613-555-0310', ''),
    (3, 'klee', 4, 'Kai Lee', '4 Maple Drive', 'Victoria', 'BC', 'V8W 3C3', 'kai@maple.example', '250-555-0411', '250-555-0410', '');

-- Geographic codes. Requests from 450 compare with the same NXX in 514; the chosen rate center
-- and the neighbour code's rate center decide the result:
--   Alderbrook + 221: primary;  Birchfield + 222: secondary left;  Cedarvale + 223: secondary right;
--   Dunmore + 225: tertiary;  Elmwood + 224: no issue;  Foxhollow + 224: special notice;
--   Glenhaven + 228: secondary right with no locals of its own.
-- 450-229 has a status with no description, and 514 has no 229.
-- 579 has the directional ten-digit neighbour 819, and its rate centers include 819's through the
-- substitution table. 873 is a ten-digit NPA.
INSERT INTO xca_COCode (NPA, NXX, Status, OCN, EntityID, RateCenter, PublicRemarks) VALUES
    ('450', '221', 'I', '1234', 2, 'Alderbrook', 'Sample code'),
    ('450', '222', 'I', '1234', 2, 'Birchfield', NULL),
    ('450', '223', 'I', '5678', 3, 'Cedarvale', NULL),
    ('450', '224', 'S', NULL, NULL, 'Elmwood', NULL),
    ('450', '225', 'I', '9012', 4, 'Dunmore', NULL),
    ('450', '226', 'I', '9012', 4, 'Foxhollow', NULL),
    ('450', '227', 'R', NULL, NULL, '7 Digit Service', NULL),
    ('450', '228', 'S', NULL, NULL, 'Glenhaven', NULL),
    ('450', '229', 'U', NULL, NULL, 'Elmwood', NULL),
    ('514', '221', 'I', '5678', 3, 'Harbourview', 'Neighbour code'),
    ('514', '222', 'I', '5678', 3, 'Ironside', NULL),
    ('514', '223', 'I', '1234', 2, 'Juniper', NULL),
    ('514', '224', 'I', '1234', 2, 'Kingsmere', NULL),
    ('514', '225', 'I', '9012', 4, 'Lakeshore', NULL),
    ('514', '228', 'I', '5678', 3, 'Marlowe', NULL),
    ('579', '231', 'I', '1234', 2, 'Vale Ridge', NULL),
    ('819', '231', 'I', '5678', 3, 'Westport', NULL),
    ('873', '221', 'I', '9012', 4, 'Tundra Bay', NULL);

INSERT INTO NPANeighbour (NPA, Neighbour) VALUES ('450', '514'), ('579', '819');
INSERT INTO Directional10D (NPAFrom, NPATo) VALUES ('579', '819');
INSERT INTO NPA10D (NPA) VALUES ('873');
INSERT INTO EASValidator_NPASubstitution (RequestedNPA, SubstitutedNPA) VALUES ('579', '579'), ('579', '819');
INSERT INTO SpecialNPARCNotice (SpecialNoticeID, NPA, RateCenter, NoticeText) VALUES
    (1, '450', 'Foxhollow', 'Foxhollow joins the Elmwood exchange next year.');

INSERT INTO DRASALIX_EAS (NPAFrom, RateCenterFrom, NPATo, RateCenterTo) VALUES
    ('450', 'Alderbrook', '514', 'Harbourview'),
    ('450', 'Birchfield', '450', 'Midway'),
    ('450', 'Midway', '514', 'Ironside'),
    ('450', 'Cedarvale', '450', 'Oakridge'),
    ('514', 'Juniper', '514', 'Northgate'),
    ('514', 'Northgate', '450', 'Cedarvale'),
    ('450', 'Dunmore', '450', 'Pinecrest'),
    ('450', 'Pinecrest', '450', 'Riverton'),
    ('514', 'Lakeshore', '514', 'Summit'),
    ('514', 'Summit', '450', 'Riverton'),
    ('514', 'Marlowe', '514', 'Thornbury'),
    ('514', 'Thornbury', '450', 'Glenhaven');

-- Non-geographic codes: free (S), assigned with an open Form A (301, 306), in service with Form A
-- and Form C (302), assigned to another entity (303), assigned without a Form A (304), assigned
-- with a closed Form A (305), and with a status that has no description (307).
INSERT INTO xca_NonGeo (NPA, NXX, Tix, EntityID, OCN, Status, PublicRemarks, CNARemarks, AddToBIRRDSRqrd, UpdateBIRRDSRqrd, DBUpdateStamp) VALUES
    ('600', '201', 901, NULL, NULL, 'S', NULL, NULL, 0, 0, '2025-01-10 09:00:00'),
    ('600', '202', 902, NULL, NULL, 'S', NULL, NULL, 0, 0, '2025-01-10 09:00:00'),
    ('600', '301', 1001, 2, '1234', 'A', 'Toll-free gateway', NULL, 1, 0, '2025-11-03 10:15:00'),
    ('600', '302', 1002, 2, '1234', 'I', NULL, 'Checked by CNA', 1, 0, '2025-06-20 14:30:00'),
    ('600', '303', 1003, 4, '9012', 'A', NULL, NULL, 1, 0, '2025-11-04 11:00:00'),
    ('600', '304', 1004, 2, '1234', 'A', NULL, NULL, 1, 0, '2025-11-05 12:00:00'),
    ('600', '305', 1005, 2, '1234', 'A', NULL, NULL, 1, 0, '2025-11-06 13:00:00'),
    ('600', '306', 1006, 2, '1234', 'A', NULL, NULL, 1, 0, '2025-12-01 08:00:00'),
    ('600', '307', 907, 2, '1234', 'P', NULL, NULL, 1, 0, '2025-12-02 08:00:00'),
    ('622', '205', 905, NULL, NULL, 'S', NULL, NULL, 0, 0, '2025-01-10 09:00:00'),
    ('622', '203', 903, NULL, NULL, 'S', NULL, NULL, 0, 0, '2025-01-10 09:00:00'),
    ('633', '201', 904, NULL, NULL, 'S', NULL, NULL, 0, 0, '2025-01-10 09:00:00'),
    ('633', '202', 906, NULL, NULL, 'S', NULL, NULL, 0, 0, '2025-01-10 09:00:00');

INSERT INTO xca_NonGeo_FormA (Tix, NPA, NXX, OCN, UserID, EntityID, RequestStatus, ApplicationDate, DateOfReceipt, EffectiveDate, LastCorrespondenceDate, ProcessedDate, NameOfService, AuthorizedRep, AuthorizedRepTitle, DBUpdateStamp, TypeOfRequest, RegulatoryApprovalRqrdInfo) VALUES
    (1001, '600', '301', '1234', 1, 2, 'Open', '2025-10-01', '2025-10-02', '2025-11-01', '2025-10-03', '2025-10-04 09:30:00', 'Gateway service', 'Jo Smith', 'Director', '2025-11-03 10:15:00', 'Initial', 'Approval on file'),
    (1002, '600', '302', '1234', 1, 2, 'Closed', '2025-04-01', '2025-04-02', '2025-05-01', '2025-04-03', '2025-04-04 09:30:00', 'Voice portal', 'Jo Smith', 'Director', '2025-06-20 14:30:00', 'Initial', 'Approval on file'),
    (1003, '600', '303', '9012', 3, 4, 'Open', '2025-10-05', '2025-10-06', '2025-11-05', '2025-10-07', '2025-10-08 09:30:00', 'Maple lines', 'Kai Lee', 'Manager', '2025-11-04 11:00:00', 'Initial', 'Approval on file'),
    (1005, '600', '305', '1234', 1, 2, 'Closed', '2025-10-10', '2025-10-11', '2025-11-10', '2025-10-12', '2025-10-13 09:30:00', 'Closed request', 'Jo Smith', 'Director', '2025-11-06 13:00:00', 'Initial', 'Approval on file'),
    (1006, '600', '306', '1234', 1, 2, 'Open', '2025-12-20', '2025-12-21', '2026-01-15', '2025-12-22', '2025-12-23 09:30:00', 'Callback line', 'Jo Smith', 'Director', '2025-12-01 08:00:00', 'Initial', 'Approval on file');

INSERT INTO xca_NonGeo_FormC (Tix, UserID, EntityID, NPA, NXX, InServiceDate, AuthorizedRep, AuthorizedRepTitle, FormCDate, DBUpdateStamp) VALUES
    (1002, 1, 2, '600', '302', '2025-06-15', 'Jo Smith', 'Director', '2025-06-18', '2025-06-20 14:30:00');
