-- Stand-in for the host's customer table, with a few sample customers.
CREATE TABLE IF NOT EXISTS ofAdressen (
  IDNR INT NOT NULL PRIMARY KEY,
  name VARCHAR(100) NULL
);
INSERT IGNORE INTO ofAdressen (IDNR, name) VALUES
  (1, 'Autohaus Berger'), (2, 'Huber Transporte'), (3, 'Maria Schmidt');
