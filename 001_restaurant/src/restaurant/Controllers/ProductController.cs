/*
 * Serves Product records: Index puts the whole table into ViewBag, while Insert, Update and Delete
 * take a JSON CRUDModel body, write one change through the injected context and call SaveChanges
 * before replying. Each reply returns the posted Value as JSON rather than a freshly read row.
 */
using Microsoft.AspNetCore.Mvc;
using Restaurant.DataContext;
using Restaurant.Entities;
using Syncfusion.JavaScript;
using Syncfusion.JavaScript.DataSources;
using System.Collections.Generic;
using System.Linq;

namespace Restaurant.Controllers
{
    public class ProductController : Controller
    {
        private readonly RestaurantDbContext _db;


        public ProductController(RestaurantDbContext db) 
        {

            _db = db;

        }

        public ActionResult Index()
        {

            ViewBag.productdatasource = _db.Products.ToList();

            return View();
        }

        public ActionResult Insert([FromBody] CRUDModel<Product> value)
        {

            _db.Products.Add(value.Value);
            _db.SaveChanges();
            return Json(value.Value);
        }

        public ActionResult Update([FromBody] CRUDModel<Product> value)
        {

            Product Product = value.Value;
            Product st = _db.Products.Where(rt => rt.ProductId == Product.ProductId).FirstOrDefault();


            st.ProductId = Product.ProductId;
            st.ProductName = Product.ProductName;
            st.ProductDescription = Product.ProductDescription;
            _db.Products.Update(st);


            _db.SaveChanges();
            
            return Json(value.Value);
        }


        public ActionResult Delete([FromBody] CRUDModel<Product> value)
        {
            // The key arrives as an object, so it is turned into text and parsed: a key of 7 or
            // "7" both match ProductId 7, and a non-numeric key makes int.Parse throw a
            // FormatException before anything is removed.
            _db.Products.Remove(_db.Products.Where(st => st.ProductId == int.Parse(value.Key.ToString())).FirstOrDefault());
            _db.SaveChanges();
            return Json(value.Value);
        }



    }
}
