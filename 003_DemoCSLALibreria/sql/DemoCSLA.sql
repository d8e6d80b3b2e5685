-- Esquema de la base de datos de DemoCSLA (MariaDB / MySQL).
-- Las líneas de una factura se eliminan con su producto (ON DELETE CASCADE); FacturaCabecera
-- elimina las suyas antes que la factura.

CREATE TABLE IF NOT EXISTS Clientes (
    IdCliente VARCHAR(36) NOT NULL PRIMARY KEY,
    Nombres VARCHAR(100) NOT NULL,
    Apellidos VARCHAR(100) NULL,
    Correo VARCHAR(100) NULL,
    Edad INT NOT NULL DEFAULT 0
) ENGINE = InnoDB DEFAULT CHARSET = utf8mb4;

CREATE TABLE IF NOT EXISTS Producto (
    IdProducto VARCHAR(36) NOT NULL PRIMARY KEY,
    Codigo INT NOT NULL,
    Descripcion VARCHAR(100) NOT NULL,
    PrecioUnitario DECIMAL(18, 2) NOT NULL DEFAULT 0
) ENGINE = InnoDB DEFAULT CHARSET = utf8mb4;

CREATE TABLE IF NOT EXISTS FacturaCabecera (
    IdFacturaCabecera VARCHAR(36) NOT NULL PRIMARY KEY,
    IdCliente VARCHAR(36) NOT NULL,
    Numero INT NOT NULL,
    Serie INT NOT NULL,
    Fecha INT NOT NULL,
    SubTotal DECIMAL(18, 2) NOT NULL DEFAULT 0,
    Impuestos DECIMAL(18, 2) NOT NULL DEFAULT 0,
    Total DECIMAL(18, 2) NOT NULL DEFAULT 0,
    CONSTRAINT FK_FacturaCabecera_Clientes FOREIGN KEY (IdCliente) REFERENCES Clientes (IdCliente)
) ENGINE = InnoDB DEFAULT CHARSET = utf8mb4;

CREATE TABLE IF NOT EXISTS FacturaDetalle (
    IdFacturaDetalle VARCHAR(36) NOT NULL PRIMARY KEY,
    IdFacturaCabecera VARCHAR(36) NOT NULL,
    IdProducto VARCHAR(36) NOT NULL,
    Cantidad INT NOT NULL,
    PrecioUnitario DECIMAL(18, 2) NOT NULL,
    Total DECIMAL(18, 2) NOT NULL,
    CONSTRAINT FK_FacturaDetalle_FacturaCabecera FOREIGN KEY (IdFacturaCabecera)
        REFERENCES FacturaCabecera (IdFacturaCabecera),
    CONSTRAINT FK_FacturaDetalle_Producto FOREIGN KEY (IdProducto)
        REFERENCES Producto (IdProducto) ON DELETE CASCADE
) ENGINE = InnoDB DEFAULT CHARSET = utf8mb4;
