-- Sample line/tower data (KinsenSekou.mdb): three lines. 山田線 (strain towers first and last,
-- suspension towers between, 12 towers), 川口支線 (short, 3 towers) and 北野線 (starts with a
-- suspension tower: drawn red and refused). gaishi 1 = strain (耐張), 0 = suspension (懸垂);
-- S is the span from the previous tower, H the height difference, both in m.
CREATE TABLE Master (LineName TEXT NOT NULL, ControlCode TEXT PRIMARY KEY);
CREATE TABLE KinsenSekou (
  No INTEGER, TettouNo TEXT,
  L1 REAL, L2 REAL, L3 REAL, L4 REAL, L5 REAL, L6 REAL, L7 REAL, e REAL,
  B1 REAL, B2 REAL, B3 REAL, gaishi TEXT, Shita1 REAL, Shita2 REAL, curve TEXT,
  I1 REAL, I2 REAL, NoToNo TEXT, S REAL, H TEXT, ControlCode TEXT
);
INSERT INTO Master VALUES ('山田線', '001');
INSERT INTO Master VALUES ('川口支線', '002');
INSERT INTO Master VALUES ('北野線', '003');
INSERT INTO KinsenSekou (No, TettouNo, gaishi, NoToNo, S, H, ControlCode) VALUES (1, 'No.1', '1', NULL, NULL, NULL, '001');
INSERT INTO KinsenSekou (No, TettouNo, gaishi, NoToNo, S, H, ControlCode) VALUES (2, 'No.2', '0', 'No.1～No.2', 320, '5.0', '001');
INSERT INTO KinsenSekou (No, TettouNo, gaishi, NoToNo, S, H, ControlCode) VALUES (3, 'No.3', '0', 'No.2～No.3', 285, '-3.0', '001');
INSERT INTO KinsenSekou (No, TettouNo, gaishi, NoToNo, S, H, ControlCode) VALUES (4, 'No.4', '0', 'No.3～No.4', 300, '2.5', '001');
INSERT INTO KinsenSekou (No, TettouNo, gaishi, NoToNo, S, H, ControlCode) VALUES (5, 'No.5', '0', 'No.4～No.5', 340, '0.0', '001');
INSERT INTO KinsenSekou (No, TettouNo, gaishi, NoToNo, S, H, ControlCode) VALUES (6, 'No.6', '1', 'No.5～No.6', 260, '-4.5', '001');
INSERT INTO KinsenSekou (No, TettouNo, gaishi, NoToNo, S, H, ControlCode) VALUES (7, 'No.7', '0', 'No.6～No.7', 310, '6.0', '001');
INSERT INTO KinsenSekou (No, TettouNo, gaishi, NoToNo, S, H, ControlCode) VALUES (8, 'No.8', '0', 'No.7～No.8', 295, '-2.0', '001');
INSERT INTO KinsenSekou (No, TettouNo, gaishi, NoToNo, S, H, ControlCode) VALUES (9, 'No.9', '0', 'No.8～No.9', 330, '1.5', '001');
INSERT INTO KinsenSekou (No, TettouNo, gaishi, NoToNo, S, H, ControlCode) VALUES (10, 'No.10', '0', 'No.9～No.10', 275, '3.0', '001');
INSERT INTO KinsenSekou (No, TettouNo, gaishi, NoToNo, S, H, ControlCode) VALUES (11, 'No.11', '0', 'No.10～No.11', 305, '-1.0', '001');
INSERT INTO KinsenSekou (No, TettouNo, gaishi, NoToNo, S, H, ControlCode) VALUES (12, 'No.12', '1', 'No.11～No.12', 290, '2.0', '001');
INSERT INTO KinsenSekou (No, TettouNo, gaishi, NoToNo, S, H, ControlCode) VALUES (1, 'No.1', '1', NULL, NULL, NULL, '002');
INSERT INTO KinsenSekou (No, TettouNo, gaishi, NoToNo, S, H, ControlCode) VALUES (2, 'No.2', '0', 'No.1～No.2', 250, '3.0', '002');
INSERT INTO KinsenSekou (No, TettouNo, gaishi, NoToNo, S, H, ControlCode) VALUES (3, 'No.3', '1', 'No.2～No.3', 280, '-2.0', '002');
INSERT INTO KinsenSekou (No, TettouNo, gaishi, NoToNo, S, H, ControlCode) VALUES (1, 'No.1', '0', NULL, NULL, NULL, '003');
INSERT INTO KinsenSekou (No, TettouNo, gaishi, NoToNo, S, H, ControlCode) VALUES (2, 'No.2', '1', 'No.1～No.2', 300, '1.0', '003');
INSERT INTO KinsenSekou (No, TettouNo, gaishi, NoToNo, S, H, ControlCode) VALUES (3, 'No.3', '0', 'No.2～No.3', 270, '-1.5', '003');
INSERT INTO KinsenSekou (No, TettouNo, gaishi, NoToNo, S, H, ControlCode) VALUES (4, 'No.4', '1', 'No.3～No.4', 290, '2.0', '003');
