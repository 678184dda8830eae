-- Customers that ConexaoDB reads; loaded by setup.sh, safe to load again.
DROP TABLE IF EXISTS customers;
CREATE TABLE customers (
    "CustomerID" varchar(5) PRIMARY KEY,
    "CompanyName" varchar(40) NOT NULL,
    "City" varchar(30) NOT NULL
);
INSERT INTO customers VALUES
    ('ALFA', 'Alfa Comercio Ltda', 'Sao Paulo'),
    ('BETA', 'Beta Distribuidora', 'Sao Paulo'),
    ('DELT', 'Delta Importadora', 'Rio de Janeiro'),
    ('EPSI', 'Epsilon Moveis', 'Curitiba'),
    ('ETAC', 'Eta Confeccoes', 'Recife'),
    ('GAMA', 'Gama Alimentos', 'Santos'),
    ('IOTA', 'Iota Ferragens', 'Santos'),
    ('KAPA', 'Kapa Livraria', 'Belo Horizonte'),
    ('LAMB', 'Lambda Tecidos', 'Porto Alegre'),
    ('MIMO', 'Mi Brinquedos', 'Rio de Janeiro'),
    ('TETA', 'Teta Informatica', 'Sao Paulo'),
    ('ZETA', 'Zeta Papelaria', 'Campinas');
