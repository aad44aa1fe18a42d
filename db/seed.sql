-- Seed rows: settings, the administrator login, the one user with every right, payment methods.
USE rallabex;

INSERT INTO y_misc (miscname, miscval) VALUES
  ('version', '260128'),
  ('mainpwd', 'admin123'),
  ('z_companyname', 'FENSAREX'),
  ('z_companyaddress', 'Jl. Industri 1'),
  ('z_companyslogan', 'Oksigen dan Gas Industri'),
  ('z_companycity', 'Mataram'),
  ('taxmultiplied', '0.11'),
  ('taxdivided', '1.11');

INSERT INTO u_user (username, userpwd, userright) VALUES
  ('admin', 'admin', '011111000001100000000100000000011100000001111110000');

INSERT INTO a_paymentlist (plname) VALUES ('TUNAI'), ('TRANSFER');
