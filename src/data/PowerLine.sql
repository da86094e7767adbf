-- Sample conductor master (PowerLine.mdb). Units: 弾性係数_SI N/mm², 弾性係数_CGS kgf/mm²,
-- 線膨張係数 1/℃, 合計断面積 mm², 直径 mm, 重量 kg/m, 張力_SI kN, 張力_CGS kgf.
CREATE TABLE PowerLineData (
  Key INTEGER PRIMARY KEY,
  種別 TEXT NOT NULL,
  サイズ INTEGER,
  弾性係数_SI REAL,
  弾性係数_CGS REAL,
  線膨張係数 REAL,
  合計断面積 REAL,
  直径 REAL,
  重量 REAL,
  張力_SI REAL,
  張力_CGS REAL
);
INSERT INTO PowerLineData VALUES (1, 'ACSR', 95, 79430, 8100, 0.0000191, 111.3, 13.5, 0.386, 35.0, 3570);
INSERT INTO PowerLineData VALUES (2, 'ACSR', 160, 78450, 8000, 0.0000189, 196.5, 18.2, 0.735, 61.1, 6230);
INSERT INTO PowerLineData VALUES (3, 'ACSR', 240, 78450, 8000, 0.0000189, 297.6, 22.4, 1.111, 91.1, 9290);
INSERT INTO PowerLineData VALUES (4, 'ACSR', 410, 79430, 8100, 0.0000191, 480.8, 28.5, 1.673, 135.8, 13850);
