/*
 * Lists and edits GL accounts for a grid view. Each account has three name parts, and both Insert
 * and Update rebuild the full GlAccountName from them, so a full name sent by the client is
 * replaced. Delete removes by Key.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.Linq;
using Restaurant.DataContext;
using Restaurant.Entities;
using Syncfusion.JavaScript;
using Microsoft.EntityFrameworkCore;
using Microsoft.AspNetCore.Mvc;

namespace Restaurant.Controllers
{
    public class GeneralLedgerController : Controller
    {
        private readonly RestaurantDbContext _db;

        public GeneralLedgerController(RestaurantDbContext db)
        {
            _db = db;
        }

        public ActionResult Index()
        {
            ViewBag.generalledgerdatasource = _db.GlAccounts.ToList();
            return View();
        }
        public ActionResult Insert([FromBody] CRUDModel<GlAccount> value)
        {

            var item = value.Value;
            // Joins the parts with hyphens before saving: "4000", "10" and "2" give "4000-10-2". A
            // null part becomes empty, as in "4000--2".
            item.GlAccountName = item.GlAccountNameOne + "-" + item.GlAccountNameTwo + "-" + item.GlAccountNameThree;
            _db.GlAccounts.Add(value.Value);
            _db.SaveChanges();
            return Json(value.Value);
        }
        public ActionResult Update([FromBody]CRUDModel<GlAccount> value)
        {
            var account = value.Value;
            GlAccount val = _db.GlAccounts.FirstOrDefault(rt => rt.GlAccountId == account.GlAccountId);
            val.GlAccountId = account.GlAccountId;
            val.GlAccountNameOne = account.GlAccountNameOne;
            val.GlAccountNameTwo = account.GlAccountNameTwo;
            val.GlAccountNameThree = account.GlAccountNameThree;
            // Recomputed from the request's parts so the full name matches the parts just stored.
            val.GlAccountName = account.GlAccountNameOne + "-" + account.GlAccountNameTwo + "-" + account.GlAccountNameThree;
            _db.GlAccounts.Update(val);
            _db.SaveChanges();
            // Unlike the other actions, this returns the stored row with its rebuilt name.
            return Json(val);
        }


        public ActionResult Delete([FromBody] CRUDModel<GlAccount> value)
        {
            _db.GlAccounts.Remove(_db.GlAccounts.FirstOrDefault(st => st.GlAccountId == int.Parse(value.Key.ToString())));
            _db.SaveChanges();
            return Json(value.Value);
        }
    }
}
