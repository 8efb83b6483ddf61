CREATE DATABASE IF NOT EXISTS bincard;
USE bincard;
CREATE TABLE IF NOT EXISTS stockbincard (
    StockCode VARCHAR(20) NOT NULL,
    StockDescr VARCHAR(100),
    DateMvt DATE,
    qtyRec INT,
    qtyDispa INT,
    Comments VARCHAR(255),
    Flag CHAR(1)
);
