-- The Customers table that CustomersBO reads and writes, with a handful of seed customers.
CREATE TABLE Customers (
    cust_pk serial PRIMARY KEY,
    cust_FirstName varchar(50),
    cust_MiddleName varchar(50),
    cust_LastName varchar(50),
    cust_Address1 varchar(100),
    cust_City varchar(50),
    cust_Country varchar(50)
);

INSERT INTO Customers (cust_FirstName, cust_MiddleName, cust_LastName, cust_Address1, cust_City, cust_Country) VALUES
    ('John', 'Quincy', 'Public', '12 Main Street', 'Springfield', 'USA'),
    ('Maria', 'Elena', 'Garcia', 'Calle Mayor 5', 'Madrid', 'Spain'),
    ('Hans', 'Peter', 'Schmidt', 'Hauptstrasse 9', 'Berlin', 'Germany'),
    ('Yuki', '', 'Tanaka', '1-2-3 Ginza', 'Tokyo', 'Japan'),
    ('Amelie', 'Claire', 'Dubois', '8 Rue de Rivoli', 'Paris', 'France');
